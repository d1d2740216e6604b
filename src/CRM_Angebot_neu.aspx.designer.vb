Option Strict On
Option Explicit On

Partial Public Class CRM_Angebot_neu

    '''<summary>
    '''form1-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren Verschieben der Deklaration des Steuerelements aus der Designdatei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents form1 As Global.System.Web.UI.HtmlControls.HtmlForm

    '''<summary>
    '''PlaceHolder1-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren Verschieben der Deklaration des Steuerelements aus der Designdatei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents PlaceHolder1 As Global.System.Web.UI.WebControls.PlaceHolder

    '''<summary>
    '''Image1-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren Verschieben der Deklaration des Steuerelements aus der Designdatei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Image1 As Global.System.Web.UI.WebControls.Image

    '''<summary>
    '''Menu1-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren Verschieben der Deklaration des Steuerelements aus der Designdatei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Menu1 As Global.Syncfusion.JavaScript.Web.Menu

    '''<summary>
    '''ControlCenter-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren Verschieben der Deklaration des Steuerelements aus der Designdatei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents ControlCenter As Global.Syncfusion.JavaScript.Web.MenuItem

    '''<summary>
    '''Kunden-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren Verschieben der Deklaration des Steuerelements aus der Designdatei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Kunden As Global.Syncfusion.JavaScript.Web.MenuItem

    '''<summary>
    '''Angebote-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren Verschieben der Deklaration des Steuerelements aus der Designdatei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Angebote As Global.Syncfusion.JavaScript.Web.MenuItem

    '''<summary>
    '''Kalender-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren Verschieben der Deklaration des Steuerelements aus der Designdatei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Kalender As Global.Syncfusion.JavaScript.Web.MenuItem

    '''<summary>
    '''Aufgaben-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren Verschieben der Deklaration des Steuerelements aus der Designdatei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Aufgaben As Global.Syncfusion.JavaScript.Web.MenuItem

    '''<summary>
    '''Tickets-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren Verschieben der Deklaration des Steuerelements aus der Designdatei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Tickets As Global.Syncfusion.JavaScript.Web.MenuItem

    '''<summary>
    '''Berichte-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren Verschieben der Deklaration des Steuerelements aus der Designdatei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Berichte As Global.Syncfusion.JavaScript.Web.MenuItem

    '''<summary>
    '''Auskünfte-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren Verschieben der Deklaration des Steuerelements aus der Designdatei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Auskünfte As Global.Syncfusion.JavaScript.Web.MenuItem

    '''<summary>
    '''Dokumente-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren Verschieben der Deklaration des Steuerelements aus der Designdatei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Dokumente As Global.Syncfusion.JavaScript.Web.MenuItem

    '''<summary>
    '''Wettbewerb-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren Verschieben der Deklaration des Steuerelements aus der Designdatei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Wettbewerb As Global.Syncfusion.JavaScript.Web.MenuItem

    '''<summary>
    '''Kommunikation-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren Verschieben der Deklaration des Steuerelements aus der Designdatei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Kommunikation As Global.Syncfusion.JavaScript.Web.MenuItem

    '''<summary>
    '''TXTUser-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren Verschieben der Deklaration des Steuerelements aus der Designdatei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents TXTUser As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''TXTAdresse-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren Verschieben der Deklaration des Steuerelements aus der Designdatei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents TXTAdresse As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''Label12-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren Verschieben der Deklaration des Steuerelements aus der Designdatei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Label12 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''Label20-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren Verschieben der Deklaration des Steuerelements aus der Designdatei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Label20 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''DropDownList2-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren Verschieben der Deklaration des Steuerelements aus der Designdatei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents DropDownList2 As Global.System.Web.UI.WebControls.DropDownList

    '''<summary>
    '''Label1-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren Verschieben der Deklaration des Steuerelements aus der Designdatei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Label1 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''DropDownList1-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren Verschieben der Deklaration des Steuerelements aus der Designdatei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents DropDownList1 As Global.System.Web.UI.WebControls.DropDownList

    '''<summary>
    '''Label2-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren Verschieben der Deklaration des Steuerelements aus der Designdatei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Label2 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''TextBox1-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren Verschieben der Deklaration des Steuerelements aus der Designdatei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents TextBox1 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''Label3-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren Verschieben der Deklaration des Steuerelements aus der Designdatei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Label3 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''TextBox2-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren Verschieben der Deklaration des Steuerelements aus der Designdatei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents TextBox2 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''Label4-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren Verschieben der Deklaration des Steuerelements aus der Designdatei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Label4 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''TextBox3-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren Verschieben der Deklaration des Steuerelements aus der Designdatei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents TextBox3 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''Label5-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren Verschieben der Deklaration des Steuerelements aus der Designdatei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Label5 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''TextBox4-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren Verschieben der Deklaration des Steuerelements aus der Designdatei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents TextBox4 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''Label6-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren Verschieben der Deklaration des Steuerelements aus der Designdatei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Label6 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''TextBox5-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren Verschieben der Deklaration des Steuerelements aus der Designdatei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents TextBox5 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''TextBox6-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren Verschieben der Deklaration des Steuerelements aus der Designdatei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents TextBox6 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''TextBox7-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren Verschieben der Deklaration des Steuerelements aus der Designdatei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents TextBox7 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''Label7-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren Verschieben der Deklaration des Steuerelements aus der Designdatei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Label7 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''TextBox8-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren Verschieben der Deklaration des Steuerelements aus der Designdatei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents TextBox8 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''Label8-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren Verschieben der Deklaration des Steuerelements aus der Designdatei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Label8 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''TextBox9-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren Verschieben der Deklaration des Steuerelements aus der Designdatei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents TextBox9 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''Label9-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren Verschieben der Deklaration des Steuerelements aus der Designdatei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Label9 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''TextBox10-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren Verschieben der Deklaration des Steuerelements aus der Designdatei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents TextBox10 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''Label10-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren Verschieben der Deklaration des Steuerelements aus der Designdatei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Label10 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''TextBox11-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren Verschieben der Deklaration des Steuerelements aus der Designdatei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents TextBox11 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''Label13-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren Verschieben der Deklaration des Steuerelements aus der Designdatei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Label13 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''Label14-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren Verschieben der Deklaration des Steuerelements aus der Designdatei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Label14 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''TextBox12-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren Verschieben der Deklaration des Steuerelements aus der Designdatei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents TextBox12 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''Label16-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren Verschieben der Deklaration des Steuerelements aus der Designdatei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Label16 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''TextBox14-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren Verschieben der Deklaration des Steuerelements aus der Designdatei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents TextBox14 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''Label15-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren Verschieben der Deklaration des Steuerelements aus der Designdatei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Label15 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''TextBox13-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren Verschieben der Deklaration des Steuerelements aus der Designdatei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents TextBox13 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''RTE1-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren Verschieben der Deklaration des Steuerelements aus der Designdatei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents RTE1 As Global.Syncfusion.JavaScript.Web.RTE

    '''<summary>
    '''Label17-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren Verschieben der Deklaration des Steuerelements aus der Designdatei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Label17 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''Grid1-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren Verschieben der Deklaration des Steuerelements aus der Designdatei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Grid1 As Global.Syncfusion.JavaScript.Web.Grid

    '''<summary>
    '''SqlDataSource1-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren Verschieben der Deklaration des Steuerelements aus der Designdatei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents SqlDataSource1 As Global.System.Web.UI.WebControls.SqlDataSource

    '''<summary>
    '''Label18-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren Verschieben der Deklaration des Steuerelements aus der Designdatei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Label18 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''RTE2-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren Verschieben der Deklaration des Steuerelements aus der Designdatei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents RTE2 As Global.Syncfusion.JavaScript.Web.RTE

    '''<summary>
    '''Label19-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren Verschieben der Deklaration des Steuerelements aus der Designdatei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Label19 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''TextBox15-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren Verschieben der Deklaration des Steuerelements aus der Designdatei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents TextBox15 As Global.System.Web.UI.WebControls.TextBox
End Class
