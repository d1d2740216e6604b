Option Strict On
Option Explicit On


Partial Public Class SiteMaster

    '''<summary>
    '''MainContent-Steuerelement.
    '''</summary>
    '''<remarks>
    '''Automatisch generiert.
    '''Zum Modifizieren verschieben Sie die Deklaration der Feldvariablen aus der Designer-Datei in eine Code-Behind-Datei.
    '''</remarks>
    Protected WithEvents MainContent As Global.System.Web.UI.WebControls.ContentPlaceHolder
End Class
