Option Strict On
Option Explicit On


Partial Public Class Lagerauskunft

    '''<summary>
    '''form1-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration der Feldvariablen aus der Designer-Datei in eine Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents form1 As Global.System.Web.UI.HtmlControls.HtmlForm

    '''<summary>
    '''Label1-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration der Feldvariablen aus der Designer-Datei in eine Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Label1 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''Grid1-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration der Feldvariablen aus der Designer-Datei in eine Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Grid1 As Global.Syncfusion.JavaScript.Web.Grid

    '''<summary>
    '''SqlDataSource1-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration der Feldvariablen aus der Designer-Datei in eine Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents SqlDataSource1 As Global.System.Web.UI.WebControls.SqlDataSource
End Class
