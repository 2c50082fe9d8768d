''' <summary>
''' Shows the add-in's name, version and description, as the assembly states them.
''' </summary>
Public Class About

    Private Sub About_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The add-in's own assembly: under Excel's process My.Application.Info may tell of another.
        Dim info As New ApplicationServices.AssemblyInfo(GetType(About).Assembly)
        lbl_Product.Text = info.ProductName
        lbl_Version.Text = "Version " & info.Version.ToString()
        lbl_Description.Text = info.Description
    End Sub

End Class
