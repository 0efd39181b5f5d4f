Option Strict On
Option Explicit On

Partial Public Class TagTableEditor
    Inherits System.Web.UI.UserControl

    '''<summary>
    '''ColCountField control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ColCountField As Global.System.Web.UI.WebControls.HiddenField

    '''<summary>
    '''RowCountField control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents RowCountField As Global.System.Web.UI.WebControls.HiddenField

    '''<summary>
    '''TableContainerPanel control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TableContainerPanel As Global.System.Web.UI.WebControls.Panel

    '''<summary>
    '''myTable control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents myTable As Global.System.Web.UI.WebControls.Table

    '''<summary>
    '''HeaderRow control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents HeaderRow As Global.System.Web.UI.WebControls.TableRow

    '''<summary>
    '''CellR0C0 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR0C0 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''AddColumnButton control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents AddColumnButton As Global.System.Web.UI.WebControls.LinkButton

    '''<summary>
    '''AddRowButton control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents AddRowButton As Global.System.Web.UI.WebControls.LinkButton

    '''<summary>
    '''CellR0C1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR0C1 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagTableColEditorC1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagTableColEditorC1 As Global.RalteLio.TagTableColEditor

    '''<summary>
    '''CellR0C2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR0C2 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagTableColEditorC2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagTableColEditorC2 As Global.RalteLio.TagTableColEditor

    '''<summary>
    '''CellR0C3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR0C3 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagTableColEditorC3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagTableColEditorC3 As Global.RalteLio.TagTableColEditor

    '''<summary>
    '''CellR0C4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR0C4 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagTableColEditorC4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagTableColEditorC4 As Global.RalteLio.TagTableColEditor

    '''<summary>
    '''CellR0C5 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR0C5 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagTableColEditorC5 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagTableColEditorC5 As Global.RalteLio.TagTableColEditor

    '''<summary>
    '''CellR0C6 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR0C6 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagTableColEditorC6 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagTableColEditorC6 As Global.RalteLio.TagTableColEditor

    '''<summary>
    '''CellR0C7 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR0C7 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagTableColEditorC7 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagTableColEditorC7 As Global.RalteLio.TagTableColEditor

    '''<summary>
    '''CellR0C8 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR0C8 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagTableColEditorC8 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagTableColEditorC8 As Global.RalteLio.TagTableColEditor

    '''<summary>
    '''CellR0C9 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR0C9 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagTableColEditorC9 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagTableColEditorC9 As Global.RalteLio.TagTableColEditor

    '''<summary>
    '''CellR0C10 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR0C10 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagTableColEditorC10 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagTableColEditorC10 As Global.RalteLio.TagTableColEditor

    '''<summary>
    '''CellR0C11 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR0C11 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagTableColEditorC11 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagTableColEditorC11 As Global.RalteLio.TagTableColEditor

    '''<summary>
    '''CellR0C12 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR0C12 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagTableColEditorC12 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagTableColEditorC12 As Global.RalteLio.TagTableColEditor

    '''<summary>
    '''TableRow1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TableRow1 As Global.System.Web.UI.WebControls.TableRow

    '''<summary>
    '''CellR1C0 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR1C0 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagTableRowEditorR1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagTableRowEditorR1 As Global.RalteLio.TagTableRowEditor

    '''<summary>
    '''CellR1C1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR1C1 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR1C1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR1C1 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR1C2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR1C2 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR1C2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR1C2 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR1C3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR1C3 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR1C3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR1C3 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR1C4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR1C4 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR1C4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR1C4 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR1C5 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR1C5 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR1C5 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR1C5 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR1C6 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR1C6 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR1C6 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR1C6 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR1C7 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR1C7 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR1C7 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR1C7 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR1C8 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR1C8 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR1C8 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR1C8 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR1C9 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR1C9 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR1C9 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR1C9 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR1C10 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR1C10 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR1C10 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR1C10 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR1C11 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR1C11 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR1C11 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR1C11 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR1C12 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR1C12 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR1C12 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR1C12 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''TableRow2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TableRow2 As Global.System.Web.UI.WebControls.TableRow

    '''<summary>
    '''CellR2C0 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR2C0 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagTableRowEditorR2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagTableRowEditorR2 As Global.RalteLio.TagTableRowEditor

    '''<summary>
    '''CellR2C1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR2C1 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR2C1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR2C1 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR2C2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR2C2 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR2C2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR2C2 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR2C3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR2C3 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR2C3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR2C3 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR2C4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR2C4 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR2C4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR2C4 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR2C5 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR2C5 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR2C5 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR2C5 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR2C6 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR2C6 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR2C6 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR2C6 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR2C7 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR2C7 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR2C7 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR2C7 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR2C8 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR2C8 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR2C8 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR2C8 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR2C9 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR2C9 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR2C9 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR2C9 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR2C10 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR2C10 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR2C10 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR2C10 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR2C11 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR2C11 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR2C11 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR2C11 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR2C12 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR2C12 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR2C12 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR2C12 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''TableRow3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TableRow3 As Global.System.Web.UI.WebControls.TableRow

    '''<summary>
    '''CellR3C0 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR3C0 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagTableRowEditorR3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagTableRowEditorR3 As Global.RalteLio.TagTableRowEditor

    '''<summary>
    '''CellR3C1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR3C1 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR3C1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR3C1 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR3C2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR3C2 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR3C2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR3C2 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR3C3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR3C3 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR3C3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR3C3 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR3C4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR3C4 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR3C4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR3C4 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR3C5 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR3C5 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR3C5 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR3C5 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR3C6 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR3C6 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR3C6 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR3C6 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR3C7 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR3C7 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR3C7 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR3C7 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR3C8 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR3C8 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR3C8 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR3C8 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR3C9 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR3C9 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR3C9 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR3C9 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR3C10 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR3C10 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR3C10 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR3C10 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR3C11 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR3C11 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR3C11 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR3C11 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR3C12 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR3C12 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR3C12 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR3C12 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''TableRow4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TableRow4 As Global.System.Web.UI.WebControls.TableRow

    '''<summary>
    '''CellR4C0 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR4C0 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagTableRowEditorR4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagTableRowEditorR4 As Global.RalteLio.TagTableRowEditor

    '''<summary>
    '''CellR4C1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR4C1 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR4C1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR4C1 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR4C2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR4C2 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR4C2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR4C2 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR4C3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR4C3 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR4C3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR4C3 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR4C4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR4C4 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR4C4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR4C4 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR4C5 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR4C5 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR4C5 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR4C5 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR4C6 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR4C6 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR4C6 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR4C6 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR4C7 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR4C7 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR4C7 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR4C7 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR4C8 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR4C8 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR4C8 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR4C8 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR4C9 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR4C9 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR4C9 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR4C9 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR4C10 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR4C10 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR4C10 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR4C10 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR4C11 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR4C11 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR4C11 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR4C11 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR4C12 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR4C12 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR4C12 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR4C12 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''TableRow5 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TableRow5 As Global.System.Web.UI.WebControls.TableRow

    '''<summary>
    '''CellR5C0 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR5C0 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagTableRowEditorR5 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagTableRowEditorR5 As Global.RalteLio.TagTableRowEditor

    '''<summary>
    '''CellR5C1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR5C1 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR5C1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR5C1 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR5C2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR5C2 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR5C2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR5C2 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR5C3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR5C3 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR5C3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR5C3 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR5C4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR5C4 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR5C4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR5C4 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR5C5 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR5C5 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR5C5 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR5C5 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR5C6 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR5C6 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR5C6 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR5C6 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR5C7 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR5C7 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR5C7 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR5C7 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR5C8 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR5C8 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR5C8 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR5C8 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR5C9 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR5C9 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR5C9 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR5C9 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR5C10 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR5C10 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR5C10 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR5C10 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR5C11 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR5C11 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR5C11 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR5C11 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR5C12 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR5C12 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR5C12 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR5C12 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''TableRow6 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TableRow6 As Global.System.Web.UI.WebControls.TableRow

    '''<summary>
    '''CellR6C0 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR6C0 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagTableRowEditorR6 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagTableRowEditorR6 As Global.RalteLio.TagTableRowEditor

    '''<summary>
    '''CellR6C1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR6C1 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR6C1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR6C1 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR6C2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR6C2 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR6C2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR6C2 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR6C3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR6C3 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR6C3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR6C3 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR6C4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR6C4 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR6C4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR6C4 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR6C5 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR6C5 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR6C5 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR6C5 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR6C6 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR6C6 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR6C6 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR6C6 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR6C7 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR6C7 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR6C7 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR6C7 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR6C8 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR6C8 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR6C8 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR6C8 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR6C9 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR6C9 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR6C9 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR6C9 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR6C10 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR6C10 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR6C10 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR6C10 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR6C11 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR6C11 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR6C11 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR6C11 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR6C12 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR6C12 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR6C12 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR6C12 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''TableRow7 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TableRow7 As Global.System.Web.UI.WebControls.TableRow

    '''<summary>
    '''CellR7C0 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR7C0 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagTableRowEditorR7 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagTableRowEditorR7 As Global.RalteLio.TagTableRowEditor

    '''<summary>
    '''CellR7C1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR7C1 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR7C1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR7C1 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR7C2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR7C2 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR7C2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR7C2 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR7C3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR7C3 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR7C3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR7C3 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR7C4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR7C4 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR7C4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR7C4 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR7C5 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR7C5 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR7C5 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR7C5 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR7C6 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR7C6 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR7C6 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR7C6 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR7C7 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR7C7 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR7C7 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR7C7 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR7C8 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR7C8 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR7C8 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR7C8 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR7C9 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR7C9 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR7C9 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR7C9 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR7C10 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR7C10 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR7C10 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR7C10 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR7C11 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR7C11 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR7C11 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR7C11 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR7C12 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR7C12 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR7C12 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR7C12 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''TableRow8 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TableRow8 As Global.System.Web.UI.WebControls.TableRow

    '''<summary>
    '''CellR8C0 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR8C0 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagTableRowEditorR8 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagTableRowEditorR8 As Global.RalteLio.TagTableRowEditor

    '''<summary>
    '''CellR8C1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR8C1 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR8C1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR8C1 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR8C2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR8C2 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR8C2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR8C2 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR8C3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR8C3 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR8C3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR8C3 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR8C4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR8C4 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR8C4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR8C4 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR8C5 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR8C5 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR8C5 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR8C5 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR8C6 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR8C6 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR8C6 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR8C6 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR8C7 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR8C7 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR8C7 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR8C7 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR8C8 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR8C8 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR8C8 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR8C8 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR8C9 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR8C9 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR8C9 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR8C9 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR8C10 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR8C10 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR8C10 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR8C10 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR8C11 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR8C11 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR8C11 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR8C11 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR8C12 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR8C12 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR8C12 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR8C12 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''TableRow9 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TableRow9 As Global.System.Web.UI.WebControls.TableRow

    '''<summary>
    '''CellR9C0 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR9C0 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagTableRowEditorR9 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagTableRowEditorR9 As Global.RalteLio.TagTableRowEditor

    '''<summary>
    '''CellR9C1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR9C1 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR9C1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR9C1 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR9C2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR9C2 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR9C2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR9C2 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR9C3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR9C3 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR9C3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR9C3 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR9C4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR9C4 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR9C4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR9C4 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR9C5 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR9C5 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR9C5 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR9C5 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR9C6 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR9C6 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR9C6 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR9C6 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR9C7 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR9C7 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR9C7 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR9C7 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR9C8 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR9C8 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR9C8 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR9C8 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR9C9 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR9C9 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR9C9 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR9C9 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR9C10 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR9C10 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR9C10 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR9C10 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR9C11 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR9C11 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR9C11 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR9C11 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR9C12 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR9C12 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR9C12 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR9C12 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''TableRow10 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TableRow10 As Global.System.Web.UI.WebControls.TableRow

    '''<summary>
    '''CellR10C0 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR10C0 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagTableRowEditorR10 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagTableRowEditorR10 As Global.RalteLio.TagTableRowEditor

    '''<summary>
    '''CellR10C1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR10C1 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR10C1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR10C1 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR10C2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR10C2 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR10C2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR10C2 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR10C3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR10C3 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR10C3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR10C3 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR10C4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR10C4 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR10C4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR10C4 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR10C5 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR10C5 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR10C5 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR10C5 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR10C6 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR10C6 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR10C6 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR10C6 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR10C7 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR10C7 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR10C7 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR10C7 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR10C8 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR10C8 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR10C8 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR10C8 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR10C9 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR10C9 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR10C9 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR10C9 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR10C10 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR10C10 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR10C10 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR10C10 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR10C11 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR10C11 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR10C11 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR10C11 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''CellR10C12 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR10C12 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayEditorR10C12 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayEditorR10C12 As Global.RalteLio.TagDisplayEditor

    '''<summary>
    '''RefreshButton control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents RefreshButton As Global.System.Web.UI.WebControls.Button

    '''<summary>
    '''EditAllButton control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents EditAllButton As Global.System.Web.UI.WebControls.Button

    '''<summary>
    '''OkAllButton control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents OkAllButton As Global.System.Web.UI.WebControls.Button

    '''<summary>
    '''CancelAllButton control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CancelAllButton As Global.System.Web.UI.WebControls.Button

    '''<summary>
    '''FontSizePanel control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents FontSizePanel As Global.System.Web.UI.WebControls.Panel

    '''<summary>
    '''FontSizeForTitles control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents FontSizeForTitles As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''FontSizeForValues control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents FontSizeForValues As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''SetFontSizeButton control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents SetFontSizeButton As Global.System.Web.UI.WebControls.Button

    '''<summary>
    '''ShowFontSizesForEachCellCheckbox control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ShowFontSizesForEachCellCheckbox As Global.System.Web.UI.WebControls.CheckBox
End Class
