Public NotInheritable Class contact

    Private Sub contact_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The maker, as the assembly information names it; OK and Escape close the dialog.
        Me.LabelContact.Text = String.Format("{0} is made by {1}. To reach its maker, contact {1}.", My.Application.Info.ProductName, My.Application.Info.CompanyName)
    End Sub

End Class
