Partial Public Class CRM_Aufgaben

    '''<summary>
    '''Image1-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiertes Feld.
    '''Zum Modifizieren verschieben Sie die Felddeklaration von der Designerdatei in die Codedatei.
    '''</remarks>
    Protected WithEvents Image1 As Global.System.Web.UI.WebControls.Image

    '''<summary>
    '''form1-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiertes Feld.
    '''Zum Modifizieren verschieben Sie die Felddeklaration von der Designerdatei in die Codedatei.
    '''</remarks>
    Protected WithEvents form1 As Global.System.Web.UI.HtmlControls.HtmlForm

    '''<summary>
    '''Menu1-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiertes Feld.
    '''Zum Modifizieren verschieben Sie die Felddeklaration von der Designerdatei in die Codedatei.
    '''</remarks>
    Protected WithEvents Menu1 As Global.Syncfusion.JavaScript.Web.Menu

    '''<summary>
    '''ControlCenter-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiertes Feld.
    '''Zum Modifizieren verschieben Sie die Felddeklaration von der Designerdatei in die Codedatei.
    '''</remarks>
    Protected WithEvents ControlCenter As Global.Syncfusion.JavaScript.Web.MenuItem

    '''<summary>
    '''Kunden-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiertes Feld.
    '''Zum Modifizieren verschieben Sie die Felddeklaration von der Designerdatei in die Codedatei.
    '''</remarks>
    Protected WithEvents Kunden As Global.Syncfusion.JavaScript.Web.MenuItem

    '''<summary>
    '''Kalender-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiertes Feld.
    '''Zum Modifizieren verschieben Sie die Felddeklaration von der Designerdatei in die Codedatei.
    '''</remarks>
    Protected WithEvents Kalender As Global.Syncfusion.JavaScript.Web.MenuItem

    '''<summary>
    '''Aufgaben-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiertes Feld.
    '''Zum Modifizieren verschieben Sie die Felddeklaration von der Designerdatei in die Codedatei.
    '''</remarks>
    Protected WithEvents Aufgaben As Global.Syncfusion.JavaScript.Web.MenuItem

    '''<summary>
    '''Tickets-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiertes Feld.
    '''Zum Modifizieren verschieben Sie die Felddeklaration von der Designerdatei in die Codedatei.
    '''</remarks>
    Protected WithEvents Tickets As Global.Syncfusion.JavaScript.Web.MenuItem

    '''<summary>
    '''Berichte-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiertes Feld.
    '''Zum Modifizieren verschieben Sie die Felddeklaration von der Designerdatei in die Codedatei.
    '''</remarks>
    Protected WithEvents Berichte As Global.Syncfusion.JavaScript.Web.MenuItem

    '''<summary>
    '''Auskünfte-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiertes Feld.
    '''Zum Modifizieren verschieben Sie die Felddeklaration von der Designerdatei in die Codedatei.
    '''</remarks>
    Protected WithEvents Auskünfte As Global.Syncfusion.JavaScript.Web.MenuItem

    '''<summary>
    '''Dokumente-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiertes Feld.
    '''Zum Modifizieren verschieben Sie die Felddeklaration von der Designerdatei in die Codedatei.
    '''</remarks>
    Protected WithEvents Dokumente As Global.Syncfusion.JavaScript.Web.MenuItem

    '''<summary>
    '''Wettbewerb-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiertes Feld.
    '''Zum Modifizieren verschieben Sie die Felddeklaration von der Designerdatei in die Codedatei.
    '''</remarks>
    Protected WithEvents Wettbewerb As Global.Syncfusion.JavaScript.Web.MenuItem

    '''<summary>
    '''Kommunikation-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiertes Feld.
    '''Zum Modifizieren verschieben Sie die Felddeklaration von der Designerdatei in die Codedatei.
    '''</remarks>
    Protected WithEvents Kommunikation As Global.Syncfusion.JavaScript.Web.MenuItem

    '''<summary>
    '''TXTUser-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiertes Feld.
    '''Zum Modifizieren verschieben Sie die Felddeklaration von der Designerdatei in die Codedatei.
    '''</remarks>
    Protected WithEvents TXTUser As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''TXTAdresse-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiertes Feld.
    '''Zum Modifizieren verschieben Sie die Felddeklaration von der Designerdatei in die Codedatei.
    '''</remarks>
    Protected WithEvents TXTAdresse As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''Grid1-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiertes Feld.
    '''Zum Modifizieren verschieben Sie die Felddeklaration von der Designerdatei in die Codedatei.
    '''</remarks>
    Protected WithEvents Grid1 As Global.Syncfusion.JavaScript.Web.Grid

    '''<summary>
    '''SqlDataSource1-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiertes Feld.
    '''Zum Modifizieren verschieben Sie die Felddeklaration von der Designerdatei in die Codedatei.
    '''</remarks>
    Protected WithEvents SqlDataSource1 As Global.System.Web.UI.WebControls.SqlDataSource

    '''<summary>
    '''ScriptManager1-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiertes Feld.
    '''Zum Modifizieren verschieben Sie die Felddeklaration von der Designerdatei in die Codedatei.
    '''</remarks>
    Protected WithEvents ScriptManager1 As Global.System.Web.UI.ScriptManager

    '''<summary>
    '''RTE1-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiertes Feld.
    '''Zum Modifizieren verschieben Sie die Felddeklaration von der Designerdatei in die Codedatei.
    '''</remarks>
    Protected WithEvents RTE1 As Global.Syncfusion.JavaScript.Web.RTE
End Class
