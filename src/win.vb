''' <summary>
''' The dialog that hosts a WPF control through ElementHost1; Ribbon1's Button3 sets its Child.
''' </summary>
Public Class win

End Class
