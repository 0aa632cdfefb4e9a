''' <summary>
''' First wizard step: ticking the agreement enables Next, which shows Browse and closes this form,
''' while Cancel or any other close asks before stopping. InstallWhat.StopNow tells FormClosing
''' whether to ask, with 1 meaning ask. Next and Cancel each clear it just before their own Close,
''' so nobody is asked twice.
''' </summary>
Public Class EULA

    Private Sub EULA_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The first step: from here on, a close that no wizard button started asks first.
        InstallWhat.StopNow = 1
    End Sub

    Private Sub chkAccept_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAccept.CheckedChanged
        ' Next stays disabled until the agreement is accepted.
        btnNext.Enabled = chkAccept.Checked
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        InstallWhat.StopNow = 0
        Browse.Show()
        Me.Close()
        ' Restored once this form has closed, so the flag means ask again.
        InstallWhat.StopNow = 1
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        If MessageBox.Show("Are you sure you want to stop the installation?", "Exit?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            InstallWhat.StopNow = 0
            Me.Close()
        End If
    End Sub

    Private Sub EULA_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If InstallWhat.StopNow = 1 Then
            ' Any answer but Yes cancels the close and keeps this step open.
            If MessageBox.Show("Are you sure you want to stop the installation?", "Exit?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then
                e.Cancel = True
            End If
        End If
    End Sub
End Class
