' Fills the About dialog from the assembly's application info when the form loads, then places it
' on screen with the shared position helper in CBClass. The OK button closes it.
Imports System.Reflection

Partial Public NotInheritable Class About

    Private Sub About_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Set the title of the form.
        Dim applicationTitle As String
        ' When no title is set, the assembly name without its extension is used instead, so the
        ' caption always reads "About" followed by some name.
        If My.Application.Info.Title <> "" Then
            applicationTitle = My.Application.Info.Title
        Else
            applicationTitle = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        Me.Text = String.Format("About {0}", applicationTitle)
        ' Initialize all labels.
        Me.LabelProductName.Text = My.Application.Info.ProductName
        Me.LabelVersion.Text = System.String.Format("Version {0}", My.Application.Info.Version.ToString)
        Me.LabelCopyright.Text = My.Application.Info.Copyright
        Me.LabelCompanyName.Text = My.Application.Info.CompanyName
        Me.TextBoxDescription.Text = My.Application.Info.Description
        ' Positioning runs after the labels are filled and uses the form's current Width and
        ' Height together with the saved StartPosition setting.
        CBClass.setup_look_n_feel(Me)
    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub

    Private Sub TableLayoutPanel_Paint(sender As Object, e As PaintEventArgs) Handles TableLayoutPanel.Paint

    End Sub
End Class
