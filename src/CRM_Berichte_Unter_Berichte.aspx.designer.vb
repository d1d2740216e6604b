Option Strict On
Option Explicit On


Partial Public Class CRM_Berichte_Unter_Berichte

    '''<summary>
    '''form1-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Ändern Eigenschaftsdeklaration von der Designerdatei in die Code-Behind-Datei verschieben.
    '''</remarks>
    Protected WithEvents form1 As Global.System.Web.UI.HtmlControls.HtmlForm

    '''<summary>
    '''SqlDataSource1-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Ändern Eigenschaftsdeklaration von der Designerdatei in die Code-Behind-Datei verschieben.
    '''</remarks>
    Protected WithEvents SqlDataSource1 As Global.System.Web.UI.WebControls.SqlDataSource

    '''<summary>
    '''Grid1-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Ändern Eigenschaftsdeklaration von der Designerdatei in die Code-Behind-Datei verschieben.
    '''</remarks>
    Protected WithEvents Grid1 As Global.Syncfusion.JavaScript.Web.Grid
End Class
