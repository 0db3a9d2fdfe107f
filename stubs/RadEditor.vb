' Stand-in for the rich text editor control, which can't be had here: it renders the editor's
' box, a toolbar holding the page's custom tools, and an editable content area; nothing more.
Namespace Telerik.WebControls
    Public Class RadEditor
        Inherits WebControl

        Public Property RadControlsDir As String
        Public Property Language As String
        Public Property HasPermission As Boolean
        Public Property Editable As Boolean
        Public Property ShowHtmlMode As Boolean
        Public Property EnableHtmlIndentation As Boolean
        Public Property SaveInFile As Boolean
        Public Property EnableDocking As Boolean
        Public Property Skin As String

        ''' <summary>
        ''' Renders the box with its toolbar and content area, and a script that, once the page has
        ''' loaded, asks RadEditorToolInitializer for each tool the tools file names and appends
        ''' what the tool's Create returns to the toolbar.
        ''' </summary>
        Protected Overrides Sub Render(ByVal writer As HtmlTextWriter)
            Dim tools = XDocument.Load(Page.MapPath(RadControlsDir & "Editor/ToolsFile.xml")).Descendants("tool")
            Dim names = String.Join(",", tools.Select(Function(t) "'" & HttpUtility.JavaScriptStringEncode(t.@name) & "'"))
            writer.AddAttribute("id", ClientID)
            writer.AddAttribute("class", Skin)
            writer.AddAttribute("lang", Language)
            writer.AddStyleAttribute("width", Width.ToString())
            writer.AddStyleAttribute("height", Height.ToString())
            writer.RenderBeginTag("div")
            writer.AddAttribute("id", ClientID & "_toolbar")
            writer.RenderBeginTag("div")
            writer.RenderEndTag()
            writer.AddAttribute("contenteditable", (HasPermission AndAlso Editable AndAlso Enabled).ToString().ToLower())
            writer.RenderBeginTag("div")
            writer.RenderEndTag()
            writer.RenderEndTag()
            writer.Write("<script>window.addEventListener('load', function () {{ var editor = document.getElementById('{0}');" &
                " [{1}].forEach(function (name) {{ var tool = RadEditorToolInitializer[name]({{Controller: editor, Name: name}}).Create();" &
                " if (tool) document.getElementById('{0}_toolbar').appendChild(tool); }}); }});</script>", ClientID, names)
        End Sub
    End Class
End Namespace
