''' <summary>
''' Records the user's add-on choices for an installer wizard step into the shared
''' InstallWhat.Selection slots 2, 3, 4, 6 and 7, and shows help text in lblInfo as the mouse enters
''' each option. Next stays disabled until both the config-file pair and the shadow pair have each
''' changed once, tracked by a shared counter that Button checks. The flag InstallWhat.StopNow
''' decides whether closing this form asks for confirmation. Navigation clears it around Me.Close so
''' moving to another step closes silently, then sets it back so the next form's close will prompt.
''' </summary>
Public Class Additional
    ''' <summary>
    ''' Counts how many of the two required groups (config file and shadows) have seen a first
    ''' change, so it runs from 0 to 2.
    ''' </summary>
    Dim intCheck As Integer
    Private Sub InstallToD_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InstallToD.CheckedChanged
        If InstallToD.Checked = True Then
            InstallWhat.Selection(2) = "Yes"
        Else
            InstallWhat.Selection(2) = "No"
        End If
    End Sub

    ''' <summary>
    ''' Counts CheckedChanged events on the Autoexec/System pair so that only the first one adds to
    ''' intCheck.
    ''' </summary>
    Dim CheckSystem As Integer
    Private Sub InstallAutoexec_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InstallAutoexec.CheckedChanged, installSystem.CheckedChanged
        If sender Is InstallAutoexec Then
            InstallWhat.Selection(4) = "Autoexec.cfg"
        ElseIf sender Is installSystem Then
            InstallWhat.Selection(4) = "System.cfg"
        End If

        ' For example, if the first config choice comes before any shadow choice, intCheck goes
        ' from 0 to 1; later switches leave intCheck alone and only overwrite Selection(4).
        If (CheckSystem <= 0) Then
            intCheck = intCheck + 1
        End If
        CheckSystem = CheckSystem + 1
        ' This runs on every change, not just the first, which does no harm because Button only
        ' acts at exactly 2.
        Call Button()
    End Sub

    Private Sub Additional_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' A StopNow of 1 means the user is closing the form directly; answering No cancels the
        ' close and keeps the wizard open.
        If InstallWhat.StopNow = 1 Then
            If MessageBox.Show("Are you sure you want to stop the installation?", "Exit?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            Else
                e.Cancel = True
            End If
        End If
    End Sub

    Private Sub Additional_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Slot 3 is always set to "Advanced" here, because no control on this form changes it.
        InstallWhat.Selection(3) = "Advanced"
    End Sub

    Public Sub Button()
        ' Next is only ever enabled, never disabled again, so once both groups have been chosen it
        ' stays available.
        If intCheck = 2 Then
            btnNext.Enabled = True
        End If
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        ' Clearing StopNow stops FormClosing from prompting during Me.Close. The next form is
        ' shown first, so the wizard always has an open window.
        InstallWhat.StopNow = 0
        Installing.Show()
        Me.Close()
        ' Restores StopNow to 1 so that closing the newly shown form directly will prompt again.
        InstallWhat.StopNow = 1
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        If MessageBox.Show("Are you sure you want to stop the installation?", "Exit?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            ' After the user has already confirmed, clearing the flag keeps FormClosing from
            ' asking a second time.
            InstallWhat.StopNow = 0
            Me.Close()
        Else
            Exit Sub
        End If
    End Sub

    Private Sub InstallTOD_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InstallToD.MouseEnter
        lblInfo.Text = "If you select this you the installer" & vbNewLine & _
                       "will install SkyTinker's Time of Day modification." & vbNewLine & _
                       "Which makes Crysis's environment look more" & vbNewLine & _
                       "realistic than ever before."
    End Sub

    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        lblInfo.Text = "Beginner user configs contains information on" & vbNewLine & _
                       "almost every cvar used in Triple C V1.3." & vbNewLine & _
                       "While Advanced user configs do not."
    End Sub

    Private Sub WindowsVista_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WindowsVista.MouseEnter
        lblInfo.Text = "If you choose system.cfg; custom sound" & vbNewLine & _
                       "settings will not be applied"
    End Sub

    Private Sub Additional_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.MouseEnter
        lblInfo.Text = "Hover over a button to view more" & vbNewLine & _
                       "information"
    End Sub

    Private Sub btnPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevious.Click
        InstallWhat.StopNow = 0
        LoC.Show()
        Me.Close()
        InstallWhat.StopNow = 1
    End Sub


    Dim CheckValue As Integer
    Private Sub grpRS_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grpRS.CheckedChanged, grpUS.CheckedChanged
        If sender Is grpRS Then
            InstallWhat.Selection(6) = "RS"
        ElseIf sender Is grpUS Then
            InstallWhat.Selection(6) = "US"
        End If

        ' Like CheckSystem, this guard makes only the first shadow change count toward intCheck.
        ' Here, though, Button is called only on that first change.
        If CheckValue <= 0 Then
            intCheck = intCheck + 1
            Call Button()
        End If
        CheckValue = CheckValue + 1
    End Sub
   
    Private Sub grpRS_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grpRS.MouseEnter, grpUS.MouseEnter
        If sender Is grpRS Then
            lblInfo.Text = "A more optimised and realistically rendered" & vbNewLine & _
                           "shadow algorithm."
        ElseIf sender Is grpUS Then
            lblInfo.Text = "The classic ultra-sharp CCC shadows algorithm," & vbNewLine & _
                           "optimised of course."
        End If
    End Sub

    Private Sub rbnNightjar_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbnNightjar.MouseEnter, rbnIronwolf.MouseEnter
        If sender Is rbnNightjar Then
            lblInfo.Text = "This will install Nightjar's Delta AI tweak."
        ElseIf sender Is rbnIronwolf Then
            lblInfo.Text = "This will install Ironwolf's Hard and " & vbNewLine & _
            " Delta AI tweak."
        End If
    End Sub

    ''' <summary>
    ''' Slot 7 is not counted in intCheck, so choosing an AI tweak is never needed to enable Next.
    ''' </summary>
    Private Sub rbnNightjar_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbnNightjar.CheckedChanged, rbnIronwolf.CheckedChanged
        If sender Is rbnNightjar Then
            InstallWhat.Selection(7) = "nightjar"
        ElseIf sender Is rbnIronwolf Then
            InstallWhat.Selection(7) = "ironwolf"
        End If
    End Sub
End Class
