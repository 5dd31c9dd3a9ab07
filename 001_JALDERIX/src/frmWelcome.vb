' Window class that Main shows as a startup status display.
Imports System.Windows.Forms

Public NotInheritable Class frmWelcome

End Class
