Option Strict On
Option Explicit On


Partial Public Class View

    '''<summary>
    '''PageTitleLiteral control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents PageTitleLiteral As Global.System.Web.UI.WebControls.Literal

    '''<summary>
    '''form1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents form1 As Global.System.Web.UI.HtmlControls.HtmlForm

    '''<summary>
    '''PageRefreshServerTStamp control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents PageRefreshServerTStamp As Global.System.Web.UI.WebControls.HiddenField

    '''<summary>
    '''PageTitlePanel control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents PageTitlePanel As Global.System.Web.UI.WebControls.Panel

    '''<summary>
    '''CedarLogoButton control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CedarLogoButton As Global.System.Web.UI.WebControls.ImageButton

    '''<summary>
    '''ViewTitleLabel control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ViewTitleLabel As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''HomeHyperLink control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents HomeHyperLink As Global.System.Web.UI.WebControls.HyperLink

    '''<summary>
    '''AlarmsHyperLink control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents AlarmsHyperLink As Global.System.Web.UI.WebControls.HyperLink

    '''<summary>
    '''OutdatedDataWarningMsgPanel control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents OutdatedDataWarningMsgPanel As Global.System.Web.UI.WebControls.Panel

    '''<summary>
    '''lblOutdatedMsg control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents lblOutdatedMsg As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''AlarmSummaryPanel control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents AlarmSummaryPanel As Global.System.Web.UI.WebControls.Panel

    '''<summary>
    '''AlarmSummary control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents AlarmSummary As Global.RalteLio.AlarmSummary

    '''<summary>
    '''AlarmListPanel control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents AlarmListPanel As Global.System.Web.UI.WebControls.Panel

    '''<summary>
    '''AlarmList control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents AlarmList As Global.RalteLio.AlarmList

    '''<summary>
    '''UIViewPanel control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UIViewPanel As Global.System.Web.UI.WebControls.Panel

    '''<summary>
    '''XmlToHtmlTransform control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents XmlToHtmlTransform As Global.System.Web.UI.WebControls.Xml

    '''<summary>
    '''CustomViewPanel control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CustomViewPanel As Global.System.Web.UI.WebControls.Panel

    '''<summary>
    '''myCustomTagTable control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents myCustomTagTable As Global.RalteLio.TagTable

    '''<summary>
    '''LastUpdatedPanel control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LastUpdatedPanel As Global.System.Web.UI.WebControls.Panel

    '''<summary>
    '''lblLastUpdated control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents lblLastUpdated As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''RefreshIntervalPanel control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents RefreshIntervalPanel As Global.System.Web.UI.WebControls.Panel

    '''<summary>
    '''RefreshIntervalTextbox control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents RefreshIntervalTextbox As Global.System.Web.UI.WebControls.TextBox
End Class
