''' <summary>
''' Form for the start-position setting: on load it applies the shared look and feel and selects the
''' saved value in the drop-down; each new selection is written straight to My.Settings; the button
''' closes the form.
''' </summary>
Public Class Settings

    Private Sub Settings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ColorBoy.CBClass.setup_look_n_feel(Me)
        ' Setting the selection here can also fire the change handler, which writes the same value
        ' back unchanged.
        settings_startuppos.SelectedItem = My.Settings.StartPosition.ToString
    End Sub
    Private Sub settings_startuppos_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles settings_startuppos.SelectedIndexChanged
        My.Settings.StartPosition = CStr(settings_startuppos.SelectedItem)
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Close()
    End Sub
End Class
