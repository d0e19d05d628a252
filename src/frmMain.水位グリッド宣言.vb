Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This is the only field typed by a class from this project rather than System.Windows.Forms.
    ''' The type is qualified with the WindowsApplication1 namespace, so renaming that namespace or
    ''' moving AEC_GRID means updating this declaration as well.
    ''' </summary>
    Friend WithEvents GardeNia_GRID水位 As WindowsApplication1.AEC_GRID

End Class
