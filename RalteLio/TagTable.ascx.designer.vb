Partial Public Class TagTable

    '''<summary>
    '''myTable control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents myTable As Global.System.Web.UI.WebControls.Table

    '''<summary>
    '''TableRow0 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TableRow0 As Global.System.Web.UI.WebControls.TableRow

    '''<summary>
    '''CellR0C0 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR0C0 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR0C0 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR0C0 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR0C1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR0C1 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR0C1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR0C1 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR0C2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR0C2 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR0C2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR0C2 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR0C3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR0C3 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR0C3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR0C3 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR0C4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR0C4 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR0C4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR0C4 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR0C5 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR0C5 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR0C5 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR0C5 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR0C6 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR0C6 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR0C6 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR0C6 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR0C7 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR0C7 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR0C7 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR0C7 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR0C8 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR0C8 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR0C8 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR0C8 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR0C9 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR0C9 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR0C9 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR0C9 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR0C10 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR0C10 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR0C10 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR0C10 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR0C11 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR0C11 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR0C11 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR0C11 As Global.RalteLio.TagDisplay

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
    '''TagDisplayR1C0 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR1C0 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR1C1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR1C1 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR1C1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR1C1 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR1C2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR1C2 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR1C2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR1C2 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR1C3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR1C3 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR1C3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR1C3 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR1C4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR1C4 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR1C4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR1C4 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR1C5 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR1C5 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR1C5 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR1C5 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR1C6 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR1C6 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR1C6 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR1C6 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR1C7 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR1C7 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR1C7 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR1C7 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR1C8 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR1C8 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR1C8 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR1C8 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR1C9 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR1C9 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR1C9 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR1C9 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR1C10 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR1C10 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR1C10 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR1C10 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR1C11 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR1C11 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR1C11 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR1C11 As Global.RalteLio.TagDisplay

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
    '''TagDisplayR2C0 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR2C0 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR2C1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR2C1 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR2C1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR2C1 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR2C2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR2C2 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR2C2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR2C2 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR2C3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR2C3 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR2C3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR2C3 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR2C4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR2C4 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR2C4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR2C4 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR2C5 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR2C5 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR2C5 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR2C5 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR2C6 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR2C6 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR2C6 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR2C6 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR2C7 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR2C7 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR2C7 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR2C7 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR2C8 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR2C8 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR2C8 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR2C8 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR2C9 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR2C9 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR2C9 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR2C9 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR2C10 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR2C10 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR2C10 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR2C10 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR2C11 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR2C11 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR2C11 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR2C11 As Global.RalteLio.TagDisplay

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
    '''TagDisplayR3C0 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR3C0 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR3C1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR3C1 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR3C1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR3C1 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR3C2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR3C2 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR3C2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR3C2 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR3C3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR3C3 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR3C3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR3C3 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR3C4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR3C4 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR3C4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR3C4 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR3C5 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR3C5 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR3C5 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR3C5 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR3C6 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR3C6 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR3C6 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR3C6 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR3C7 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR3C7 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR3C7 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR3C7 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR3C8 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR3C8 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR3C8 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR3C8 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR3C9 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR3C9 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR3C9 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR3C9 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR3C10 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR3C10 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR3C10 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR3C10 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR3C11 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR3C11 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR3C11 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR3C11 As Global.RalteLio.TagDisplay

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
    '''TagDisplayR4C0 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR4C0 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR4C1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR4C1 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR4C1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR4C1 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR4C2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR4C2 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR4C2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR4C2 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR4C3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR4C3 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR4C3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR4C3 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR4C4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR4C4 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR4C4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR4C4 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR4C5 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR4C5 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR4C5 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR4C5 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR4C6 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR4C6 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR4C6 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR4C6 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR4C7 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR4C7 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR4C7 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR4C7 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR4C8 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR4C8 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR4C8 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR4C8 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR4C9 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR4C9 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR4C9 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR4C9 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR4C10 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR4C10 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR4C10 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR4C10 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR4C11 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR4C11 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR4C11 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR4C11 As Global.RalteLio.TagDisplay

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
    '''TagDisplayR5C0 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR5C0 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR5C1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR5C1 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR5C1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR5C1 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR5C2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR5C2 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR5C2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR5C2 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR5C3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR5C3 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR5C3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR5C3 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR5C4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR5C4 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR5C4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR5C4 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR5C5 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR5C5 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR5C5 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR5C5 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR5C6 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR5C6 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR5C6 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR5C6 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR5C7 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR5C7 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR5C7 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR5C7 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR5C8 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR5C8 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR5C8 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR5C8 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR5C9 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR5C9 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR5C9 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR5C9 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR5C10 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR5C10 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR5C10 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR5C10 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR5C11 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR5C11 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR5C11 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR5C11 As Global.RalteLio.TagDisplay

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
    '''TagDisplayR6C0 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR6C0 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR6C1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR6C1 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR6C1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR6C1 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR6C2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR6C2 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR6C2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR6C2 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR6C3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR6C3 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR6C3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR6C3 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR6C4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR6C4 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR6C4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR6C4 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR6C5 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR6C5 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR6C5 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR6C5 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR6C6 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR6C6 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR6C6 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR6C6 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR6C7 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR6C7 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR6C7 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR6C7 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR6C8 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR6C8 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR6C8 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR6C8 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR6C9 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR6C9 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR6C9 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR6C9 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR6C10 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR6C10 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR6C10 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR6C10 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR6C11 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR6C11 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR6C11 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR6C11 As Global.RalteLio.TagDisplay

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
    '''TagDisplayR7C0 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR7C0 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR7C1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR7C1 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR7C1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR7C1 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR7C2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR7C2 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR7C2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR7C2 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR7C3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR7C3 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR7C3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR7C3 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR7C4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR7C4 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR7C4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR7C4 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR7C5 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR7C5 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR7C5 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR7C5 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR7C6 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR7C6 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR7C6 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR7C6 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR7C7 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR7C7 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR7C7 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR7C7 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR7C8 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR7C8 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR7C8 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR7C8 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR7C9 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR7C9 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR7C9 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR7C9 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR7C10 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR7C10 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR7C10 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR7C10 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR7C11 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR7C11 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR7C11 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR7C11 As Global.RalteLio.TagDisplay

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
    '''TagDisplayR8C0 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR8C0 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR8C1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR8C1 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR8C1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR8C1 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR8C2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR8C2 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR8C2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR8C2 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR8C3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR8C3 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR8C3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR8C3 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR8C4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR8C4 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR8C4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR8C4 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR8C5 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR8C5 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR8C5 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR8C5 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR8C6 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR8C6 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR8C6 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR8C6 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR8C7 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR8C7 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR8C7 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR8C7 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR8C8 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR8C8 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR8C8 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR8C8 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR8C9 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR8C9 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR8C9 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR8C9 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR8C10 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR8C10 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR8C10 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR8C10 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR8C11 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR8C11 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR8C11 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR8C11 As Global.RalteLio.TagDisplay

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
    '''TagDisplayR9C0 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR9C0 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR9C1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR9C1 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR9C1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR9C1 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR9C2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR9C2 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR9C2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR9C2 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR9C3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR9C3 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR9C3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR9C3 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR9C4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR9C4 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR9C4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR9C4 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR9C5 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR9C5 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR9C5 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR9C5 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR9C6 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR9C6 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR9C6 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR9C6 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR9C7 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR9C7 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR9C7 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR9C7 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR9C8 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR9C8 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR9C8 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR9C8 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR9C9 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR9C9 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR9C9 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR9C9 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR9C10 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR9C10 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR9C10 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR9C10 As Global.RalteLio.TagDisplay

    '''<summary>
    '''CellR9C11 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CellR9C11 As Global.System.Web.UI.WebControls.TableCell

    '''<summary>
    '''TagDisplayR9C11 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TagDisplayR9C11 As Global.RalteLio.TagDisplay

End Class
