Option Strict On
Option Explicit On

Partial Public Class AlarmList

    '''<summary>
    '''MainPanel control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents MainPanel As Global.System.Web.UI.WebControls.Panel

    '''<summary>
    '''AckButton1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents AckButton1 As Global.System.Web.UI.WebControls.Button

    '''<summary>
    '''AckPendingLabel1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents AckPendingLabel1 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''AlarmListHtml control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents AlarmListHtml As Global.System.Web.UI.WebControls.Literal

    '''<summary>
    '''AckButton2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents AckButton2 As Global.System.Web.UI.WebControls.Button

    '''<summary>
    '''AckPendingLabel2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents AckPendingLabel2 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''AlarmListTimeframeLabel control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents AlarmListTimeframeLabel As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''AlarmIDsToAck control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents AlarmIDsToAck As Global.System.Web.UI.WebControls.HiddenField
End Class
