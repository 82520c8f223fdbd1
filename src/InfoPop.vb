''' <summary>
''' Sets up its components by calling InitializeComponent when constructed.
''' </summary>
Public Class InfoPop

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub InfoPop_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
    
End Class
