Partial Public Class CRM_Interessent

    '''<summary>
    '''Image1-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Image1 As Global.System.Web.UI.WebControls.Image

    '''<summary>
    '''Menu1-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Menu1 As Global.Syncfusion.JavaScript.Web.Menu

    '''<summary>
    '''ControlCenter-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents ControlCenter As Global.Syncfusion.JavaScript.Web.MenuItem

    '''<summary>
    '''Kunden-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Kunden As Global.Syncfusion.JavaScript.Web.MenuItem

    '''<summary>
    '''Kalender-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Kalender As Global.Syncfusion.JavaScript.Web.MenuItem

    '''<summary>
    '''Aufgaben-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Aufgaben As Global.Syncfusion.JavaScript.Web.MenuItem

    '''<summary>
    '''Tickets-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Tickets As Global.Syncfusion.JavaScript.Web.MenuItem

    '''<summary>
    '''Berichte-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Berichte As Global.Syncfusion.JavaScript.Web.MenuItem

    '''<summary>
    '''Auskünfte-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Auskünfte As Global.Syncfusion.JavaScript.Web.MenuItem

    '''<summary>
    '''Dokumente-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Dokumente As Global.Syncfusion.JavaScript.Web.MenuItem

    '''<summary>
    '''Wettbewerb-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Wettbewerb As Global.Syncfusion.JavaScript.Web.MenuItem

    '''<summary>
    '''Kommunikation-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Kommunikation As Global.Syncfusion.JavaScript.Web.MenuItem

    '''<summary>
    '''form1-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents form1 As Global.System.Web.UI.HtmlControls.HtmlForm

    '''<summary>
    '''Label11-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Label11 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''Label12-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Label12 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''Label1-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Label1 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''DropDownList1-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents DropDownList1 As Global.System.Web.UI.WebControls.DropDownList

    '''<summary>
    '''Label2-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Label2 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''TextBox1-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents TextBox1 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''Label3-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Label3 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''TextBox2-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents TextBox2 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''Label4-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Label4 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''TextBox3-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents TextBox3 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''Label5-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Label5 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''TextBox4-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents TextBox4 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''Label6-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Label6 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''TextBox5-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents TextBox5 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''TextBox6-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents TextBox6 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''TextBox7-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents TextBox7 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''Label7-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Label7 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''TextBox8-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents TextBox8 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''Label8-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Label8 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''TextBox9-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents TextBox9 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''Label9-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Label9 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''TextBox10-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents TextBox10 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''Label10-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Label10 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''TextBox11-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents TextBox11 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''Label13-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Label13 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''DropDownList2-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents DropDownList2 As Global.System.Web.UI.WebControls.DropDownList

    '''<summary>
    '''TextBox52-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents TextBox52 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''TextBox46-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents TextBox46 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''TextBox47-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents TextBox47 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''TextBox48-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents TextBox48 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''TextBox49-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents TextBox49 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''TextBox50-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents TextBox50 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''TextBox51-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents TextBox51 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''TextBox12-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents TextBox12 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''TextBox13-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents TextBox13 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''DropDownList3-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents DropDownList3 As Global.System.Web.UI.WebControls.DropDownList

    '''<summary>
    '''TextBox53-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents TextBox53 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''TextBox14-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents TextBox14 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''TextBox15-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents TextBox15 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''TextBox16-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents TextBox16 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''TextBox17-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents TextBox17 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''TextBox18-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents TextBox18 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''TextBox19-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents TextBox19 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''TextBox20-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents TextBox20 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''TextBox21-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents TextBox21 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''DropDownList4-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents DropDownList4 As Global.System.Web.UI.WebControls.DropDownList

    '''<summary>
    '''TextBox54-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents TextBox54 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''TextBox22-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents TextBox22 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''TextBox23-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents TextBox23 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''TextBox24-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents TextBox24 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''TextBox25-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents TextBox25 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''TextBox26-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents TextBox26 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''TextBox27-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents TextBox27 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''TextBox28-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents TextBox28 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''TextBox29-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents TextBox29 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''DropDownList5-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents DropDownList5 As Global.System.Web.UI.WebControls.DropDownList

    '''<summary>
    '''TextBox55-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents TextBox55 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''TextBox30-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents TextBox30 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''TextBox31-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents TextBox31 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''TextBox32-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents TextBox32 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''TextBox33-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents TextBox33 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''TextBox34-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents TextBox34 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''TextBox35-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents TextBox35 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''TextBox36-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents TextBox36 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''TextBox37-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents TextBox37 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''DropDownList6-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents DropDownList6 As Global.System.Web.UI.WebControls.DropDownList

    '''<summary>
    '''TextBox56-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents TextBox56 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''TextBox38-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents TextBox38 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''TextBox39-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents TextBox39 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''TextBox40-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents TextBox40 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''TextBox41-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents TextBox41 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''TextBox42-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents TextBox42 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''TextBox43-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents TextBox43 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''TextBox44-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents TextBox44 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''TextBox45-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents TextBox45 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''Label14-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Label14 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''RTE1-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents RTE1 As Global.Syncfusion.JavaScript.Web.RTE

    '''<summary>
    '''Button1-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration des Steuerelements aus der Designer-Datei in die Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents Button1 As Global.System.Web.UI.WebControls.Button
End Class
