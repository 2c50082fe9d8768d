''' <summary>
''' Shows the add-in's name, version and description, as the assembly states them.
''' </summary>
Public Class About

    Private Sub About_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lbl_Product.Text = My.Application.Info.ProductName
        lbl_Version.Text = "Version " & My.Application.Info.Version.ToString()
        lbl_Description.Text = My.Application.Info.Description
    End Sub

End Class
