Imports System.Web.Services
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.Script.Serialization
Imports System.Data.OleDb

Partial Public Class EMR_DentalOrdering
    Inherits System.Web.UI.Page
    Implements System.Web.SessionState.IRequiresSessionState

    '''<summary>
    '''rptItemSelection control.
    '''</summary>
    Protected WithEvents rptItemSelection As Global.System.Web.UI.WebControls.Repeater

    '''<summary>
    '''hidDiagToothNo control.
    '''</summary>
    Protected WithEvents hidDiagToothNo As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''hidDiagSurface control.
    '''</summary>
    Protected WithEvents hidDiagSurface As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''hidDiagCoords control.
    '''</summary>
    Protected WithEvents hidDiagCoords As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''hidDiagPdCode control.
    '''</summary>
    Protected WithEvents hidDiagPdCode As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''hidDiagToothSlNo control.
    '''</summary>
    Protected WithEvents hidDiagToothSlNo As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''hidDiagCount control.
    '''</summary>
    Protected WithEvents hidDiagCount As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''Button4 control.
    '''</summary>
    Protected WithEvents Button4 As Global.System.Web.UI.HtmlControls.HtmlInputButton

    '''<summary>
    '''UpdatePanel6 control.
    '''</summary>
    Protected WithEvents UpdatePanel6 As Global.System.Web.UI.UpdatePanel

    '''<summary>
    '''btnDiagDentType control.
    '''</summary>
    Protected WithEvents btnDiagDentType As Global.System.Web.UI.WebControls.Button

    '''<summary>
    '''imgDiagnosis control.
    '''</summary>
    Protected WithEvents imgDiagnosis As Global.System.Web.UI.HtmlControls.HtmlImage

    '''<summary>
    '''txtDiagCoords control.
    '''</summary>
    Protected WithEvents txtDiagCoords As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''hidImgDiagnosis control.
    '''</summary>
    Protected WithEvents hidImgDiagnosis As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''divDiagnosisSummary control.
    '''</summary>
    Protected WithEvents divDiagnosisSummary As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''hdnPreviousDiagCounter control.
    '''</summary>
    Protected WithEvents hdnPreviousDiagCounter As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''divPreviousDentalDiagnosis control.
    '''</summary>
    Protected WithEvents divPreviousDentalDiagnosis As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''UpdatePanel7 control.
    '''</summary>
    Protected WithEvents UpdatePanel7 As Global.System.Web.UI.UpdatePanel

    '''<summary>
    '''tab_5_contents control.
    '''</summary>
    Protected WithEvents tab_5_contents As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''hdnDecimalVal control.
    '''</summary>
    Protected WithEvents hdnDecimalVal As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''capMaxcreditLimit control.
    '''</summary>
    Protected WithEvents capMaxcreditLimit As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''lblMaxCreditLimit control.
    '''</summary>
    Protected WithEvents lblMaxCreditLimit As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''btnDummySave control.
    '''</summary>
    Protected WithEvents btnDummySave As Global.System.Web.UI.WebControls.Button

    '''<summary>
    '''CptAlertmsg control.
    '''</summary>
    Protected WithEvents CptAlertmsg As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''form1 control.
    '''</summary>
    Protected WithEvents form1 As Global.System.Web.UI.HtmlControls.HtmlForm

    ''' <summary>
    ''' This field starts at zero on every request, because ASP.NET builds a new page object for
    ''' each request, postbacks included. A value set here during one postback is gone by the next,
    ''' so anything needed across round trips has to be carried by a posted field, view state or
    ''' session.
    ''' </summary>
    Private _decimalCount As Decimal
End Class
