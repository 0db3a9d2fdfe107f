Partial Public Class WebForm1

    '''<summary>
    '''tblHolder control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents tblHolder As System.Web.UI.HtmlControls.HtmlTable

    '''<summary>
    '''RadEditor1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents RadEditor1 As Global.Telerik.WebControls.RadEditor

    '''<summary>
    '''lbl_myLable control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents lbl_myLable As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''tBox_myTextBox control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents tBox_myTextBox As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''cBox_myCheckBox control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents cBox_myCheckBox As Global.System.Web.UI.WebControls.CheckBox
End Class
