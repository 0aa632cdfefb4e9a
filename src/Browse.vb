Option Compare Text
Imports System.IO
Imports Triple.RegRead

Public Class Browse
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim theBrowseDialog As New FolderBrowserDialog
        With theBrowseDialog
            .RootFolder = Environment.SpecialFolder.Desktop
            .SelectedPath = "c:\"
            .Description = "Select the Crysis directory"
            Do
                Try
                    If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                        TextBox1.Text = .SelectedPath
                        InstallWhat.strDirectory = .SelectedPath
                    End If
                Catch 'prevents the stupid (file or directory not found). bullretin board
                    ' A failing dialog is reopened; OK or Cancel leaves the loop.
                    Continue Do
                End Try
                Exit Do
            Loop
        End With


        If TextBox1.Text <> "" Then 'The stupid browsing dialog puts the C:\
            btnNext.Enabled = True
        End If

    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click

        InstallWhat.strDirectory = TextBox1.Text
        DirectX.Show()
        ' Zero skips the confirmation in Browse_FormClosing, since this close moves to another
        ' step rather than quitting.
        InstallWhat.StopNow = 0
        Me.Close()
        ' Restores 1 so a later close through the title bar asks for confirmation again.
        InstallWhat.StopNow = 1
    End Sub

    Private Sub btnPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevious.Click
        EULA.Show()
        InstallWhat.StopNow = 0
        Me.Close()
        InstallWhat.StopNow = 1
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        If MessageBox.Show("Are you sure you want to stop the installation?", "Exit?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            InstallWhat.StopNow = 0
            Me.Close()
        Else
            Exit Sub
        End If
    End Sub

    Private Sub Browse_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' StopNow is 1 when the user closes the window directly; the buttons clear it first so
        ' they are not asked twice.
        If InstallWhat.StopNow = 1 Then
            If MessageBox.Show("Are you sure you want to stop the installation?", "Exit?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Else
                e.Cancel = True
            End If
        End If
    End Sub

    Dim location As String
    Private Sub Browse_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        'For 32 bit Regedit
        location = RegValue(Microsoft.Win32.RegistryHive.LocalMachine, "Software\Crytek\Crysis", "InstallDir", "")
        ' The empty default lets a missing entry fall through to the Wow6432Node key.
        If location = "" Then
            ' RegValue returns an empty string when this key does not hold InstallDir either; the
            ' message that it writes back into its last argument is not read here.
            location = RegValue(Microsoft.Win32.RegistryHive.LocalMachine, "Software\Wow6432Node\Crytek\Crysis", "InstallDir", "Please select your directory manually.")
        End If

        'write the location of Crysis to the TextBox1 field
        ' An empty location means that neither key held InstallDir: Next waits for Browse...
        If location = "" Then
            btnNext.Enabled = False
        Else
            btnNext.Enabled = True
        End If
        TextBox1.Text = location
    End Sub
End Class
