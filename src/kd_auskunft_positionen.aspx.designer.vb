Option Strict On
Option Explicit On


Partial Public Class kd_auskunft_positionen

    '''<summary>
    '''form1-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration der Feldvariablen aus der Designer-Datei in eine Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents form1 As Global.System.Web.UI.HtmlControls.HtmlForm

    '''<summary>
    '''Image1-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration der Feldvariablen aus der Designer-Datei in eine Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Image1 As Global.System.Web.UI.WebControls.Image

    '''<summary>
    '''Menu1-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration der Feldvariablen aus der Designer-Datei in eine Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Menu1 As Global.Syncfusion.JavaScript.Web.Menu

    '''<summary>
    '''ControlCenter-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration der Feldvariablen aus der Designer-Datei in eine Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents ControlCenter As Global.Syncfusion.JavaScript.Web.MenuItem

    '''<summary>
    '''Kunden-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration der Feldvariablen aus der Designer-Datei in eine Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Kunden As Global.Syncfusion.JavaScript.Web.MenuItem

    '''<summary>
    '''Kalender-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration der Feldvariablen aus der Designer-Datei in eine Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Kalender As Global.Syncfusion.JavaScript.Web.MenuItem

    '''<summary>
    '''Aufgaben-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration der Feldvariablen aus der Designer-Datei in eine Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Aufgaben As Global.Syncfusion.JavaScript.Web.MenuItem

    '''<summary>
    '''Tickets-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration der Feldvariablen aus der Designer-Datei in eine Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Tickets As Global.Syncfusion.JavaScript.Web.MenuItem

    '''<summary>
    '''Berichte-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration der Feldvariablen aus der Designer-Datei in eine Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Berichte As Global.Syncfusion.JavaScript.Web.MenuItem

    '''<summary>
    '''Auskünfte-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration der Feldvariablen aus der Designer-Datei in eine Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Auskünfte As Global.Syncfusion.JavaScript.Web.MenuItem

    '''<summary>
    '''Dokumente-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration der Feldvariablen aus der Designer-Datei in eine Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Dokumente As Global.Syncfusion.JavaScript.Web.MenuItem

    '''<summary>
    '''Wettbewerb-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration der Feldvariablen aus der Designer-Datei in eine Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Wettbewerb As Global.Syncfusion.JavaScript.Web.MenuItem

    '''<summary>
    '''Kommunikation-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration der Feldvariablen aus der Designer-Datei in eine Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Kommunikation As Global.Syncfusion.JavaScript.Web.MenuItem

    '''<summary>
    '''TXTUser-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration der Feldvariablen aus der Designer-Datei in eine Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents TXTUser As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''TXTAdresse-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration der Feldvariablen aus der Designer-Datei in eine Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents TXTAdresse As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''Button1-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration der Feldvariablen aus der Designer-Datei in eine Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Button1 As Global.System.Web.UI.WebControls.Button

    '''<summary>
    '''Button2-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration der Feldvariablen aus der Designer-Datei in eine Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Button2 As Global.Syncfusion.JavaScript.Web.Button

    '''<summary>
    '''Grid1-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration der Feldvariablen aus der Designer-Datei in eine Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Grid1 As Global.Syncfusion.JavaScript.Web.Grid

    '''<summary>
    '''sqldb-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration der Feldvariablen aus der Designer-Datei in eine Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents sqldb As Global.System.Web.UI.WebControls.SqlDataSource
End Class
