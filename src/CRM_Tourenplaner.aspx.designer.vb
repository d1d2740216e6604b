Option Strict On
Option Explicit On


Partial Public Class CRM_Tourenplaner

    '''<summary>
    '''form1-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generierte Eigenschaft.
    '''Verschieben Sie die Deklaration der Eigenschaft aus der Designerdatei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents form1 As Global.System.Web.UI.HtmlControls.HtmlForm

    '''<summary>
    '''Image1-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generierte Eigenschaft.
    '''Verschieben Sie die Deklaration der Eigenschaft aus der Designerdatei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Image1 As Global.System.Web.UI.WebControls.Image

    '''<summary>
    '''ScriptManager1-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generierte Eigenschaft.
    '''Verschieben Sie die Deklaration der Eigenschaft aus der Designerdatei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents ScriptManager1 As Global.System.Web.UI.ScriptManager
End Class
