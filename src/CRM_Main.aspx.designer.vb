Partial Public Class CRM_Main

    '''<summary>
    '''form1-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Um Änderungen vorzunehmen, verschieben Sie die Deklaration der Designer-Variable aus der Designer-Datei in eine Code-Nachlass-Datei.
    '''</remarks>
    Protected WithEvents form1 As Global.System.Web.UI.HtmlControls.HtmlForm

    '''<summary>
    '''Image1-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Um Änderungen vorzunehmen, verschieben Sie die Deklaration der Designer-Variable aus der Designer-Datei in eine Code-Nachlass-Datei.
    '''</remarks>
    Protected WithEvents Image1 As Global.System.Web.UI.WebControls.Image

    '''<summary>
    '''TextboxUser-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Um Änderungen vorzunehmen, verschieben Sie die Deklaration der Designer-Variable aus der Designer-Datei in eine Code-Nachlass-Datei.
    '''</remarks>
    Protected WithEvents TextboxUser As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''Menu1-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Um Änderungen vorzunehmen, verschieben Sie die Deklaration der Designer-Variable aus der Designer-Datei in eine Code-Nachlass-Datei.
    '''</remarks>
    Protected WithEvents Menu1 As Global.Syncfusion.JavaScript.Web.Menu

    '''<summary>
    '''ControlCenter-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Um Änderungen vorzunehmen, verschieben Sie die Deklaration der Designer-Variable aus der Designer-Datei in eine Code-Nachlass-Datei.
    '''</remarks>
    Protected WithEvents ControlCenter As Global.Syncfusion.JavaScript.Web.MenuItem

    '''<summary>
    '''Kunden-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Um Änderungen vorzunehmen, verschieben Sie die Deklaration der Designer-Variable aus der Designer-Datei in eine Code-Nachlass-Datei.
    '''</remarks>
    Protected WithEvents Kunden As Global.Syncfusion.JavaScript.Web.MenuItem

    '''<summary>
    '''Angebote-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Um Änderungen vorzunehmen, verschieben Sie die Deklaration der Designer-Variable aus der Designer-Datei in eine Code-Nachlass-Datei.
    '''</remarks>
    Protected WithEvents Angebote As Global.Syncfusion.JavaScript.Web.MenuItem

    '''<summary>
    '''Kalender-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Um Änderungen vorzunehmen, verschieben Sie die Deklaration der Designer-Variable aus der Designer-Datei in eine Code-Nachlass-Datei.
    '''</remarks>
    Protected WithEvents Kalender As Global.Syncfusion.JavaScript.Web.MenuItem

    '''<summary>
    '''Aufgaben-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Um Änderungen vorzunehmen, verschieben Sie die Deklaration der Designer-Variable aus der Designer-Datei in eine Code-Nachlass-Datei.
    '''</remarks>
    Protected WithEvents Aufgaben As Global.Syncfusion.JavaScript.Web.MenuItem

    '''<summary>
    '''Tickets-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Um Änderungen vorzunehmen, verschieben Sie die Deklaration der Designer-Variable aus der Designer-Datei in eine Code-Nachlass-Datei.
    '''</remarks>
    Protected WithEvents Tickets As Global.Syncfusion.JavaScript.Web.MenuItem

    '''<summary>
    '''Berichte-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Um Änderungen vorzunehmen, verschieben Sie die Deklaration der Designer-Variable aus der Designer-Datei in eine Code-Nachlass-Datei.
    '''</remarks>
    Protected WithEvents Berichte As Global.Syncfusion.JavaScript.Web.MenuItem

    '''<summary>
    '''Auskünfte-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Um Änderungen vorzunehmen, verschieben Sie die Deklaration der Designer-Variable aus der Designer-Datei in eine Code-Nachlass-Datei.
    '''</remarks>
    Protected WithEvents Auskünfte As Global.Syncfusion.JavaScript.Web.MenuItem

    '''<summary>
    '''Dokumente-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Um Änderungen vorzunehmen, verschieben Sie die Deklaration der Designer-Variable aus der Designer-Datei in eine Code-Nachlass-Datei.
    '''</remarks>
    Protected WithEvents Dokumente As Global.Syncfusion.JavaScript.Web.MenuItem

    '''<summary>
    '''Wettbewerb-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Um Änderungen vorzunehmen, verschieben Sie die Deklaration der Designer-Variable aus der Designer-Datei in eine Code-Nachlass-Datei.
    '''</remarks>
    Protected WithEvents Wettbewerb As Global.Syncfusion.JavaScript.Web.MenuItem

    '''<summary>
    '''Kommunikation-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Um Änderungen vorzunehmen, verschieben Sie die Deklaration der Designer-Variable aus der Designer-Datei in eine Code-Nachlass-Datei.
    '''</remarks>
    Protected WithEvents Kommunikation As Global.Syncfusion.JavaScript.Web.MenuItem

    '''<summary>
    '''TXTUser-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Um Änderungen vorzunehmen, verschieben Sie die Deklaration der Designer-Variable aus der Designer-Datei in eine Code-Nachlass-Datei.
    '''</remarks>
    Protected WithEvents TXTUser As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''TXTAdresse-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Um Änderungen vorzunehmen, verschieben Sie die Deklaration der Designer-Variable aus der Designer-Datei in eine Code-Nachlass-Datei.
    '''</remarks>
    Protected WithEvents TXTAdresse As Global.System.Web.UI.WebControls.TextBox
End Class
