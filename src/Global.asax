<%@ Application Codebehind="Global.asax.vb" Inherits="sRadEditorToolbarAddControls.Global" Language="vb" %>
