' Form whose only code is a constructor that builds its controls.
Option Strict On
Option Explicit On 

Public Class Sorry

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
