''' <summary>
''' Splash form class that declares no members of its own.
''' </summary>
Public Class frmSplash

End Class
