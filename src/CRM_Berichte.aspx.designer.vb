Option Strict On
Option Explicit On


Partial Public Class CRM_Berichte

    '''<summary>
    '''form1-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Ändern Eigenschaftsdeklaration von der Designerdatei in die Code-Behind-Datei verschieben.
    '''</remarks>
    Protected WithEvents form1 As Global.System.Web.UI.HtmlControls.HtmlForm

    '''<summary>
    '''Image1-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Ändern Eigenschaftsdeklaration von der Designerdatei in die Code-Behind-Datei verschieben.
    '''</remarks>
    Protected WithEvents Image1 As Global.System.Web.UI.WebControls.Image

    '''<summary>
    '''Menu1-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Ändern Eigenschaftsdeklaration von der Designerdatei in die Code-Behind-Datei verschieben.
    '''</remarks>
    Protected WithEvents Menu1 As Global.Syncfusion.JavaScript.Web.Menu

    '''<summary>
    '''ControlCenter-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Ändern Eigenschaftsdeklaration von der Designerdatei in die Code-Behind-Datei verschieben.
    '''</remarks>
    Protected WithEvents ControlCenter As Global.Syncfusion.JavaScript.Web.MenuItem

    '''<summary>
    '''Kunden-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Ändern Eigenschaftsdeklaration von der Designerdatei in die Code-Behind-Datei verschieben.
    '''</remarks>
    Protected WithEvents Kunden As Global.Syncfusion.JavaScript.Web.MenuItem

    '''<summary>
    '''Angebote-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Ändern Eigenschaftsdeklaration von der Designerdatei in die Code-Behind-Datei verschieben.
    '''</remarks>
    Protected WithEvents Angebote As Global.Syncfusion.JavaScript.Web.MenuItem

    '''<summary>
    '''Kalender-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Ändern Eigenschaftsdeklaration von der Designerdatei in die Code-Behind-Datei verschieben.
    '''</remarks>
    Protected WithEvents Kalender As Global.Syncfusion.JavaScript.Web.MenuItem

    '''<summary>
    '''Aufgaben-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Ändern Eigenschaftsdeklaration von der Designerdatei in die Code-Behind-Datei verschieben.
    '''</remarks>
    Protected WithEvents Aufgaben As Global.Syncfusion.JavaScript.Web.MenuItem

    '''<summary>
    '''Tickets-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Ändern Eigenschaftsdeklaration von der Designerdatei in die Code-Behind-Datei verschieben.
    '''</remarks>
    Protected WithEvents Tickets As Global.Syncfusion.JavaScript.Web.MenuItem

    '''<summary>
    '''Berichte-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Ändern Eigenschaftsdeklaration von der Designerdatei in die Code-Behind-Datei verschieben.
    '''</remarks>
    Protected WithEvents Berichte As Global.Syncfusion.JavaScript.Web.MenuItem

    '''<summary>
    '''Auskünfte-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Ändern Eigenschaftsdeklaration von der Designerdatei in die Code-Behind-Datei verschieben.
    '''</remarks>
    Protected WithEvents Auskünfte As Global.Syncfusion.JavaScript.Web.MenuItem

    '''<summary>
    '''Dokumente-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Ändern Eigenschaftsdeklaration von der Designerdatei in die Code-Behind-Datei verschieben.
    '''</remarks>
    Protected WithEvents Dokumente As Global.Syncfusion.JavaScript.Web.MenuItem

    '''<summary>
    '''Wettbewerb-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Ändern Eigenschaftsdeklaration von der Designerdatei in die Code-Behind-Datei verschieben.
    '''</remarks>
    Protected WithEvents Wettbewerb As Global.Syncfusion.JavaScript.Web.MenuItem

    '''<summary>
    '''Kommunikation-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Ändern Eigenschaftsdeklaration von der Designerdatei in die Code-Behind-Datei verschieben.
    '''</remarks>
    Protected WithEvents Kommunikation As Global.Syncfusion.JavaScript.Web.MenuItem

    '''<summary>
    '''TXTUser-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Ändern Eigenschaftsdeklaration von der Designerdatei in die Code-Behind-Datei verschieben.
    '''</remarks>
    Protected WithEvents TXTUser As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''TXTAdresse-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Ändern Eigenschaftsdeklaration von der Designerdatei in die Code-Behind-Datei verschieben.
    '''</remarks>
    Protected WithEvents TXTAdresse As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''TextBox1-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Ändern Eigenschaftsdeklaration von der Designerdatei in die Code-Behind-Datei verschieben.
    '''</remarks>
    Protected WithEvents TextBox1 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''Panel1-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Ändern Eigenschaftsdeklaration von der Designerdatei in die Code-Behind-Datei verschieben.
    '''</remarks>
    Protected WithEvents Panel1 As Global.System.Web.UI.WebControls.Panel

    '''<summary>
    '''Button1-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Ändern Eigenschaftsdeklaration von der Designerdatei in die Code-Behind-Datei verschieben.
    '''</remarks>
    Protected WithEvents Button1 As Global.Syncfusion.JavaScript.Web.Button

    '''<summary>
    '''Button2-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Ändern Eigenschaftsdeklaration von der Designerdatei in die Code-Behind-Datei verschieben.
    '''</remarks>
    Protected WithEvents Button2 As Global.Syncfusion.JavaScript.Web.Button

    '''<summary>
    '''DropDownList1-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Ändern Eigenschaftsdeklaration von der Designerdatei in die Code-Behind-Datei verschieben.
    '''</remarks>
    Protected WithEvents DropDownList1 As Global.Syncfusion.JavaScript.Web.DropDownList

    '''<summary>
    '''Datepicker1-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Ändern Eigenschaftsdeklaration von der Designerdatei in die Code-Behind-Datei verschieben.
    '''</remarks>
    Protected WithEvents Datepicker1 As Global.Syncfusion.JavaScript.Web.DatePicker

    '''<summary>
    '''DropDownList2-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Ändern Eigenschaftsdeklaration von der Designerdatei in die Code-Behind-Datei verschieben.
    '''</remarks>
    Protected WithEvents DropDownList2 As Global.Syncfusion.JavaScript.Web.DropDownList

    '''<summary>
    '''DropDownList3-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Ändern Eigenschaftsdeklaration von der Designerdatei in die Code-Behind-Datei verschieben.
    '''</remarks>
    Protected WithEvents DropDownList3 As Global.Syncfusion.JavaScript.Web.DropDownList

    '''<summary>
    '''MaskEdit1-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Ändern Eigenschaftsdeklaration von der Designerdatei in die Code-Behind-Datei verschieben.
    '''</remarks>
    Protected WithEvents MaskEdit1 As Global.Syncfusion.JavaScript.Web.MaskEdit

    '''<summary>
    '''RTE1-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Ändern Eigenschaftsdeklaration von der Designerdatei in die Code-Behind-Datei verschieben.
    '''</remarks>
    Protected WithEvents RTE1 As Global.Syncfusion.JavaScript.Web.RTE

    '''<summary>
    '''Grid1-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Ändern Eigenschaftsdeklaration von der Designerdatei in die Code-Behind-Datei verschieben.
    '''</remarks>
    Protected WithEvents Grid1 As Global.Syncfusion.JavaScript.Web.Grid

    '''<summary>
    '''SqlDataSource1-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Ändern Eigenschaftsdeklaration von der Designerdatei in die Code-Behind-Datei verschieben.
    '''</remarks>
    Protected WithEvents SqlDataSource1 As Global.System.Web.UI.WebControls.SqlDataSource

    '''<summary>
    '''ScriptManager1-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Ändern Eigenschaftsdeklaration von der Designerdatei in die Code-Behind-Datei verschieben.
    '''</remarks>
    Protected WithEvents ScriptManager1 As Global.System.Web.UI.ScriptManager
End Class
