Option Strict On
Option Explicit On


Partial Public Class CRM_Ticket_Unter_Ticket

    '''<summary>
    '''form1-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generierte Eigenschaft.
    '''Verschieben Sie die Deklaration der Eigenschaft aus der Designerdatei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents form1 As Global.System.Web.UI.HtmlControls.HtmlForm

    '''<summary>
    '''Image2-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generierte Eigenschaft.
    '''Verschieben Sie die Deklaration der Eigenschaft aus der Designerdatei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Image2 As Global.System.Web.UI.WebControls.Image

    '''<summary>
    '''Menu1-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generierte Eigenschaft.
    '''Verschieben Sie die Deklaration der Eigenschaft aus der Designerdatei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Menu1 As Global.Syncfusion.JavaScript.Web.Menu

    '''<summary>
    '''ControlCenter-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generierte Eigenschaft.
    '''Verschieben Sie die Deklaration der Eigenschaft aus der Designerdatei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents ControlCenter As Global.Syncfusion.JavaScript.Web.MenuItem

    '''<summary>
    '''Kunden-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generierte Eigenschaft.
    '''Verschieben Sie die Deklaration der Eigenschaft aus der Designerdatei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Kunden As Global.Syncfusion.JavaScript.Web.MenuItem

    '''<summary>
    '''Kalender-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generierte Eigenschaft.
    '''Verschieben Sie die Deklaration der Eigenschaft aus der Designerdatei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Kalender As Global.Syncfusion.JavaScript.Web.MenuItem

    '''<summary>
    '''Aufgaben-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generierte Eigenschaft.
    '''Verschieben Sie die Deklaration der Eigenschaft aus der Designerdatei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Aufgaben As Global.Syncfusion.JavaScript.Web.MenuItem

    '''<summary>
    '''Tickets-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generierte Eigenschaft.
    '''Verschieben Sie die Deklaration der Eigenschaft aus der Designerdatei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Tickets As Global.Syncfusion.JavaScript.Web.MenuItem

    '''<summary>
    '''Berichte-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generierte Eigenschaft.
    '''Verschieben Sie die Deklaration der Eigenschaft aus der Designerdatei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Berichte As Global.Syncfusion.JavaScript.Web.MenuItem

    '''<summary>
    '''Auskünfte-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generierte Eigenschaft.
    '''Verschieben Sie die Deklaration der Eigenschaft aus der Designerdatei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Auskünfte As Global.Syncfusion.JavaScript.Web.MenuItem

    '''<summary>
    '''Dokumente-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generierte Eigenschaft.
    '''Verschieben Sie die Deklaration der Eigenschaft aus der Designerdatei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Dokumente As Global.Syncfusion.JavaScript.Web.MenuItem

    '''<summary>
    '''Wettbewerb-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generierte Eigenschaft.
    '''Verschieben Sie die Deklaration der Eigenschaft aus der Designerdatei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Wettbewerb As Global.Syncfusion.JavaScript.Web.MenuItem

    '''<summary>
    '''Kommunikation-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generierte Eigenschaft.
    '''Verschieben Sie die Deklaration der Eigenschaft aus der Designerdatei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Kommunikation As Global.Syncfusion.JavaScript.Web.MenuItem

    '''<summary>
    '''Label1-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generierte Eigenschaft.
    '''Verschieben Sie die Deklaration der Eigenschaft aus der Designerdatei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Label1 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''TreeGrid-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generierte Eigenschaft.
    '''Verschieben Sie die Deklaration der Eigenschaft aus der Designerdatei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents TreeGrid As Global.Syncfusion.JavaScript.Web.TreeGrid

    '''<summary>
    '''SqlDataSource1-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generierte Eigenschaft.
    '''Verschieben Sie die Deklaration der Eigenschaft aus der Designerdatei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents SqlDataSource1 As Global.System.Web.UI.WebControls.SqlDataSource

    '''<summary>
    '''ScriptManager1-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generierte Eigenschaft.
    '''Verschieben Sie die Deklaration der Eigenschaft aus der Designerdatei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents ScriptManager1 As Global.System.Web.UI.ScriptManager

    '''<summary>
    '''RTE1-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generierte Eigenschaft.
    '''Verschieben Sie die Deklaration der Eigenschaft aus der Designerdatei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents RTE1 As Global.Syncfusion.JavaScript.Web.RTE
End Class
