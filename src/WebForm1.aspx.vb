''' <summary>
''' Add javascript methods for the custom tool for initializing a textbox value
''' checkbox checked state and a label text
''' </summary>
Partial Public Class WebForm1
    Inherits System.Web.UI.Page

#Region " Web Form Designer Generated Code "

    'This call is required by the Web Form Designer.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

    End Sub

    'NOTE: The following placeholder declaration is required by the Web Form Designer.
    'Do not delete or move it.
    Private designerPlaceholderDeclaration As System.Object

    Private Sub Page_Init(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Init
        'CODEGEN: This method call is required by the Web Form Designer
        'Do not modify it using the code editor.
        InitializeComponent()
    End Sub

#End Region

    ''' <summary>
    ''' Runs on every request, postbacks included, so the sample values are set again each time.
    ''' </summary>
    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Put user code to initialize the page here
        LoadEditor()
        LoadValues()
        PreloadJS()
    End Sub

    ''' <summary>
    ''' Initialize radEdtor properties
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub LoadEditor()

        With (Me.RadEditor1)
            ' The ~ prefix resolves to the application root, so the editor files must live under
            ' RadControls there.
            .RadControlsDir = "~/RadControls/"
            .Language = "en-US"
            .Width = System.Web.UI.WebControls.Unit.Pixel(800)
            .Height = System.Web.UI.WebControls.Unit.Pixel(600)
            .HasPermission = True
            .Editable = True
            .Enabled = True
            .ShowHtmlMode = True
            .EnableHtmlIndentation = True
            .SaveInFile = False
            .EnableDocking = False
            .Skin = "Monochrome"
        End With

    End Sub

    ''' <summary>
    ''' Set values for textbox, checkbox and label
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub LoadValues()
        Me.lbl_myLable.Text = "Some label ..."
        Me.tBox_myTextBox.Text = "textbox value ..."
        Me.cBox_myCheckBox.Text = "check it"

    End Sub

    ''' <summary>
    ''' PreloadJS set javascript method for the custom tool render
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub PreloadJS()
        Dim customToolRenderer As String = "<script language='javascript'>"

        ' The guard keeps an object already defined by other scripts, so their tool initializers
        ' survive.
        customToolRenderer += " if ('undefined' == typeof(RadEditorToolInitializer)){"
        customToolRenderer += "     var RadEditorToolInitializer = {};"
        customToolRenderer += " }"
        customToolRenderer += " RadEditorToolInitializer['myTools'] = function (toolArgs){"
        customToolRenderer += "     function CustomRenderedTool(toolArgs){"
        customToolRenderer += "         this.Controller = toolArgs.Controller;"
        customToolRenderer += "         this.Name = toolArgs.Name;"
        customToolRenderer += "     }"
        customToolRenderer += "     CustomRenderedTool.prototype.Create = function(){"
        ' Create hands back the server-rendered holder table, which carries the label, text box
        ' and check box into the toolbar; if the table is not on the page, null is returned.
        customToolRenderer += "         var aHolder = document.getElementById('" & Me.tblHolder.UniqueID & "');"
        customToolRenderer += "         return aHolder;"
        customToolRenderer += "     };"
        customToolRenderer += "     return new CustomRenderedTool (toolArgs);"
        customToolRenderer += " };"

        customToolRenderer += "</script>"

        ' A second registration under the same key is ignored, so the script appears once per
        ' page.
        Me.Page.RegisterClientScriptBlock("customToolRenderer", customToolRenderer)
    End Sub

End Class
