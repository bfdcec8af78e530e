Namespace MzUltimateCleaner
''' <summary>
''' About box: the product name and version, and a button that closes it.
''' </summary>
Public Class About
    Private Sub About_Load() Handles MyBase.Load
        KryptonLabel1.Values.Text = My.Application.Info.ProductName
        KryptonLabel2.Values.Text = "Version " & My.Application.Info.Version.ToString
    End Sub

    Private Sub KryptonButton1_Click() Handles KryptonButton1.Click
        Me.Close()
    End Sub
End Class
End Namespace
