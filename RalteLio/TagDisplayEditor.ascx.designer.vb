Option Strict On
Option Explicit On

Partial Public Class TagDisplayEditor

    '''<summary>
    '''MyMultiview control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents MyMultiview As Global.System.Web.UI.WebControls.MultiView

    '''<summary>
    '''MyDisplayView control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents MyDisplayView As Global.System.Web.UI.WebControls.View

    '''<summary>
    '''MyTagDisplay control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents MyTagDisplay As Global.RalteLio.TagDisplay

    '''<summary>
    '''Display_EditButton control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents Display_EditButton As Global.System.Web.UI.WebControls.Button

    '''<summary>
    '''MyEditView control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents MyEditView As Global.System.Web.UI.WebControls.View

    '''<summary>
    '''Edit_Label1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents Edit_Label1 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''Edit_TagDropdownlist control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents Edit_TagDropdownlist As Global.System.Web.UI.WebControls.DropDownList

    '''<summary>
    '''Edit_Label2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents Edit_Label2 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''Edit_TitleTextbox control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents Edit_TitleTextbox As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''Edit_FontSizePanel control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents Edit_FontSizePanel As Global.System.Web.UI.WebControls.Panel

    '''<summary>
    '''Edit_Label3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents Edit_Label3 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''Edit_Label4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents Edit_Label4 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''Edit_TitleFontSize control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents Edit_TitleFontSize As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''Edit_Label5 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents Edit_Label5 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''Edit_ValueFontSize control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents Edit_ValueFontSize As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''Edit_OkButton control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents Edit_OkButton As Global.System.Web.UI.WebControls.Button

    '''<summary>
    '''Edit_CancelButton control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents Edit_CancelButton As Global.System.Web.UI.WebControls.Button
End Class
