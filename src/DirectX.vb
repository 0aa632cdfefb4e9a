' Lets the user pick a DirectX option with three checkboxes, stores it in
' InstallWhat.Selection(0), and moves on to LoC or back to Browse. InstallWhat.StopNow decides
' what FormClosing does: the buttons set it to 0 before closing so no exit prompt appears, and any
' other close while it is 1 asks for confirmation and cancels on No.
Option Compare Text

Public Class DirectX
    Private selectiondx As String
    Private intCheck As Integer

    ''' <summary>
    ''' Checking xpdx9 clears both others, but vdx9 and vdx10 clear only xpdx9, so both can stay
    ''' checked. selectiondx then keeps the last one checked and is not reset when a box is
    ''' unchecked.
    ''' </summary>
    Private Sub xpdx9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles xpdx9.CheckedChanged, vdx9.CheckedChanged, vdx10.CheckedChanged
        If sender Is xpdx9 Then
            If xpdx9.Checked = True Then
                selectiondx = "dx9"
                vdx9.Checked = False
                vdx10.Checked = False
            End If
        ElseIf sender Is vdx9 Then
            If vdx9.Checked = True Then
                selectiondx = "dx9"
                xpdx9.Checked = False
            End If
        ElseIf sender Is vdx10 Then
            If vdx10.Checked = True Then
                selectiondx = "dx10"
                xpdx9.Checked = False
            End If
        End If
        InstallWhat.Selection(0) = selectiondx
        ' selectiondx starts as Nothing, which equals "" in VB, so Next stays disabled until an
        ' option is picked.
        If selectiondx = "" Then
            Exit Sub
        Else
            btnNext.Enabled = True
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        If MessageBox.Show("Are you sure you want to stop the installation?", "Exit?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            InstallWhat.StopNow = 0
            Me.Close()
        Else : Exit Sub
        End If
    End Sub

    Private Sub btnPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevious.Click
        InstallWhat.StopNow = 0
        Browse.Show()
        Me.Close()
        ' Set back to 1 after Close so later closes prompt again.
        InstallWhat.StopNow = 1
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        LoC.Show()
        InstallWhat.StopNow = 0
        Me.Close()
        InstallWhat.StopNow = 1
    End Sub

    Private Sub DirectX_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If InstallWhat.StopNow = 1 Then
            If MessageBox.Show("Are you sure you want to stop the installation?", "Exit?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            Else : e.Cancel = True
            End If
        Else
        End If
    End Sub
End Class
