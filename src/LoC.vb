' Lets the user pick one of six configuration levels during an installation, shows hardware
' requirements for the option under the pointer, and stores the pick as "1" to "6" in
' InstallWhat.Selection(1). Next and Previous open another form and close this one. Cancel and the
' window's own close path both ask for confirmation. The shared InstallWhat.StopNow flag decides
' whether closing asks: buttons that move on set it to 0 just before Close so FormClosing stays
' silent, then set it back to 1.
Option Compare Text
Option Explicit On
Option Strict On
Public Class LoC


    ''' <summary>
    ''' Holds the chosen level as a digit string; the level handler sets it and then enables Next.
    ''' </summary>
    Dim selectionlevel As String
    ''' <summary>
    ''' The level handler declares its own Static intCheck, which hides this field inside that
    ''' handler.
    ''' </summary>
    Dim intCheck As Integer

    Private Sub btnCancel_Click(ByVal sender As Object, _
            ByVal e As System.EventArgs) Handles btnCancel.Click
        Dim result As DialogResult
        result = MessageBox.Show("Are you sure you want to stop the installation?", "Exit?", _
             MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        ' StopNow is cleared before Close so FormClosing does not ask the same question a second
        ' time.
        If result = DialogResult.Yes Then
            InstallWhat.StopNow = 0
            Me.Close()
        Else
            Exit Sub
        End If
    End Sub


    Private Sub btnPrevious_Click(ByVal Sender As Object, ByVal e As System.EventArgs) Handles btnPrevious.Click
        ' Clearing StopNow lets this form close without the FormClosing prompt; it is set back to
        ' 1 after Close so a later close through the window frame asks again.
        InstallWhat.StopNow = 0
        DirectX.Show()
        Me.Close()
        InstallWhat.StopNow = 1
    End Sub


    Private Sub Low_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Low.CheckedChanged, LowToMedium.CheckedChanged, Medium.CheckedChanged, MediumToHigh.CheckedChanged, High.CheckedChanged, UltraHigh.CheckedChanged
        ' Static keeps the value between calls, so the level-5 notice shows once when High is
        ' chosen and not again from High's further events until another level resets it to 0.
        Static intCheck As Integer
        If sender Is Low Then
            selectionlevel = "1"
            intCheck = 0
        ElseIf sender Is LowToMedium Then
            selectionlevel = "2"
            intCheck = 0
        ElseIf sender Is Medium Then
            selectionlevel = "3"
            intCheck = 0
        ElseIf sender Is MediumToHigh Then
            selectionlevel = "4"
            intCheck = 0
        ElseIf sender Is High Then
            selectionlevel = "5"
            If intCheck = 0 Then
                MessageBox.Show("LVL-5 is identical to LVL-4, but with added motionblur, depth of field, POM, and colorgrading postprocessing effects.", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Information)
                intCheck = 1
            End If
        ElseIf sender Is UltraHigh Then
            selectionlevel = "6"
            intCheck = 0
        End If
        ' Slot 1 of the shared Selection array receives the level; for example, choosing Medium
        ' stores "3".
        InstallWhat.Selection(1) = selectionlevel
        If selectionlevel = String.Empty Then
            Exit Sub
        Else
            ' Nothing here disables Next again, so once any level has been chosen it stays
            ' available.
            btnNext.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The text stays until the pointer enters the form itself.
    ''' </summary>
    Private Sub Low_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Low.MouseEnter, LowToMedium.MouseEnter, Medium.MouseEnter, MediumToHigh.MouseEnter, High.MouseEnter, UltraHigh.MouseEnter
        If sender Is Low Then
            Information.Text = "CPU: " & vbCrLf & "Dual core processor" & vbCrLf & vbCrLf & "Graphics: " & vbCrLf & "ATI 1x00, 2x00, 3x00 & 4x00, NV 7x00," & vbCrLf & " 8x00, 9x00 & 2x0 with equal " & vbCrLf & "performance is acceptable" & vbCrLf & vbCrLf & "RAM: " & vbCrLf & "1GB and up"
        ElseIf sender Is LowToMedium Then
            Information.Text = "CPU: " & vbCrLf & "Dual core processor" & vbCrLf & vbCrLf & "Graphics: " & vbCrLf & "ATI 1x00, 2x00, 3x00 & 4x00, NV 7x00," & vbCrLf & " 8x00, 9x00 & 2x0 with equal " & vbCrLf & "performance is acceptable" & vbCrLf & vbCrLf & "RAM: " & vbCrLf & "2GB and up"
        ElseIf sender Is Medium Then
            Information.Text = "CPU: " & vbCrLf & "Dual core processor " & vbCrLf & vbCrLf & "Graphics:" & vbCrLf & "ATI 1x00, 2x00, 3x00 & 4x00, NV 7x00," & vbCrLf & " 8x00, 9x00 & 2x0 with equal " & vbCrLf & "performance is acceptable" & vbCrLf & vbCrLf & "RAM:" & vbCrLf & "2GB and up"
        ElseIf sender Is MediumToHigh Then
            Information.Text = "CPU:" & vbCrLf & "Dual or More core processor " & vbCrLf & vbCrLf & "Graphics: " & vbCrLf & "ATI 1x00, 2x00, 3x00 & 4x00, NV 7x00," & vbCrLf & " 8x00, 9x00 & 2x0 with equal " & vbCrLf & "performance is acceptable" & vbCrLf & vbCrLf & "RAM:" & vbCrLf & "2Gb and up"
        ElseIf sender Is High Then
            Information.Text = "CPU:" & vbCrLf & "Dual or More core processor " & vbCrLf & vbCrLf & "Graphics: " & vbCrLf & "ATI 1x00, 2x00, 3x00 & 4x00, NV 7x00," & vbCrLf & " 8x00, 9x00 & 2x0 with equal " & vbCrLf & "performance is acceptable" & vbCrLf & vbCrLf & "RAM:" & vbCrLf & "2Gb and up"
        ElseIf sender Is UltraHigh Then
            Information.Text = "Only for next generation hardware." & vbCrLf & "Experimental usage only."
        End If
    End Sub

    Private Sub LoC_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' StopNow is 1 unless a button here has just cleared it, so closing from the window frame
        ' asks for confirmation; answering No sets e.Cancel and keeps the form open.
        If InstallWhat.StopNow = 1 Then
            Dim result As DialogResult
            result = MessageBox.Show("Are you sure you want to stop the installation?", "Exit?", _
                MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If result = DialogResult.Yes Then
            Else
                e.Cancel = True
            End If
        End If
    End Sub

    Private Sub LevelOfConfig_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.MouseEnter
        Information.Text = "Hover over a config to view" & vbCrLf & "PC Requirements."
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        ' Follows the same StopNow sequence as Previous but moves forward to Additional.
        InstallWhat.StopNow = 0
        Additional.Show()
        Me.Close()
        InstallWhat.StopNow = 1
    End Sub
End Class
