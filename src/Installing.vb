' Runs the install step of a setup wizard, extracting files from the files\files.install archive
' into the game folder held in InstallWhat.strDirectory. A timer tick calls Install once, which
' installs a config file, may inject a mission file into ten level.pak archives, may extract an AI
' tweak, then extracts extra files, moving the progress bar as it goes. Failures in the config
' step set ShutdownInstaller to 1, which Install and Timer1_Tick read to stop and close the form.
' Text comparison makes the checks on InstallWhat.Selection values ignore case, so "yes" matches
' "Yes".
Option Compare Text

Imports ICSharpCode.SharpZipLib.Zip
Imports System.IO

Public Class Installing

    ''' <summary>
    ''' Counts timer ticks; it is only ever incremented.
    ''' </summary>
    Private intTimer As Int32
    ''' <summary>
    ''' Set to 1 by a failing config step and never reset; Install skips all later steps and
    ''' Timer1_Tick closes the form when it holds 1.
    ''' </summary>
    Private ShutdownInstaller As Integer
    ''' <summary>
    ''' Level folder under MyLocation.strMyLocation that the CheckandDelete methods remove;
    ''' InjectToD sets it to "ascension" first, then to each level in turn.
    ''' </summary>
    Private strToDlevel As String

    ''' <summary>
    ''' Has no Handles clause; btnCancel.Click is bound to btnCancel_Click_1, which asks the same
    ''' question.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim msgRes As DialogResult
        msgRes = MessageBox.Show("Are you sure you want to stop the installation?", "Exit?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If msgRes = DialogResult.Yes Then
            Me.Close()
        Else
            'do nothing
        End If
    End Sub

    ''' <summary>
    ''' Has no Handles clause; btnNext.Click is bound to btnNext_Click_1, which also shows Thanks
    ''' before closing.
    ''' </summary>
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub Installing_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MyLocation.GetAppPath()

        lblComplete.Text = "Installing the configuration file..."
        lblComplete.Visible = True
        ' Cancel is disabled here; btnNext is enabled only at the end of a successful Install.
        btnCancel.Enabled = False
    End Sub

    Public Sub Install()
        If InstallWhat.Selection(2) = "Yes" Then
            MessageBox.Show("If you want to use the regular ToD," & ControlChars.CrLf & "simply run the uninstaller and uninstall the ToD.", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

        ' Progress runs 10 here, 20 in the delete step, 50 after the config, then either ten steps
        ' of 5 from InjectToD (50 to 100) or a flat 45 (to 95), and finally 100.
        ProgressBar1.Value = 10
        lblComplete.Text = "Installing the configuration file..."
        InstallConfig()
        ' The empty Then branch means a failed config stops everything else; Timer1_Tick then
        ' closes the form.
        If ShutdownInstaller = 1 Then
        Else

            If InstallWhat.Selection(2) = "Yes" Then
                lblComplete.Text = "Injecting the Time of Day files..."
                InjectToD()
            Else
                ProgressBar1.Value += 45
            End If

            ' Only these two tweak names trigger AiTweak; since case is ignored, "NightJar" also
            ' matches.
            If InstallWhat.Selection(7) = "nightjar" Or InstallWhat.Selection(7) = "ironwolf" Then
                AiTweak()
            End If

            lblComplete.Text = "Installing some Goodies..."
            Goodies()

            ProgressBar1.Value = 100
            lblComplete.Text = "Installation completed!"
            lblComplete.Visible = True
            btnNext.Enabled = True
        End If
    End Sub


    Public Sub InstallConfig()
        ' Selection(4) picks which config file is installed; the two branches differ only in the
        ' file name.
        If InstallWhat.Selection(4) = "Autoexec.cfg" Then
            ' The old file must go first, because the extracted copy is then renamed to
            ' autoexec.cfg and RenameFile throws if that name is already taken.
            DeleteAutoexec()

            Dim cfgZip As New FastZip

            Try

                ' The filter built from Selection(0), Selection(6) and Selection(1) plus
                ' autoexec.cfg picks one variant from the archive, which lands in strDirectory
                ' under that prefixed name; parts "a", "b" and "c" would select "abcautoexec.cfg".
                cfgZip.ExtractZip("files\files.install", InstallWhat.strDirectory, FastZip.Overwrite.Never, Nothing, InstallWhat.Selection(0) & InstallWhat.Selection(6) & InstallWhat.Selection(1) & "autoexec.cfg", "", False)

            Catch exDNFEx As DirectoryNotFoundException
                MessageBox.Show("Unable to locate the Triple C 'FILES' directory. The installation will stop now." & ControlChars.CrLf & "And for the love of God, unzip everything.", "Error: DirectoryNotFoundException", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Each failure sets the flag and returns before the rename; the ArgumentException
                ' case also closes the form at once.
                ShutdownInstaller = 1
                Exit Sub
            Catch exUAEx As UnauthorizedAccessException
                MessageBox.Show("Your account does not have administrator priviledges." & ControlChars.CrLf & "Make sure your account has administrator priviledges.", "Error: UnauthorizedAccessException", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ShutdownInstaller = 1
                Exit Sub
            Catch exFNFEx As FileNotFoundException
                MessageBox.Show("Unable to locate the 'files.install' file. The installation will stop now.", "Error: FileNotFoundException", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ShutdownInstaller = 1
                Exit Sub
            Catch exAEx As ArgumentException
                MessageBox.Show("Can not get access to directory, please make sure you have administrator priviledges. The installation will stop now.", "Error: ArgumentException", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ShutdownInstaller = 1
                Me.Close()
                Exit Sub
            End Try

            ' The new name is bare, so the file stays in strDirectory and only loses its prefix.
            My.Computer.FileSystem.RenameFile(InstallWhat.strDirectory & "\" & InstallWhat.Selection(0) & InstallWhat.Selection(6) & InstallWhat.Selection(1) & "autoexec.cfg", "autoexec.cfg")

            ProgressBar1.Value = 50

        Else
            ' Same sequence for system.cfg: delete the old file, extract the chosen variant,
            ' rename it.
            DeleteSystem()

            Dim cfgZip As New FastZip

            Try

                cfgZip.ExtractZip("files\files.install", InstallWhat.strDirectory, FastZip.Overwrite.Never, Nothing, InstallWhat.Selection(0) & InstallWhat.Selection(6) & InstallWhat.Selection(1) & "system.cfg", "", False)

            Catch exDNFEx As DirectoryNotFoundException
                MessageBox.Show("Unable to locate the Triple C 'FILES' directory. The installation will stop now." & ControlChars.CrLf & "And for the love of God, unzip everything.", "Error: DirectoryNotFoundException", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ShutdownInstaller = 1
                Exit Sub
            Catch exUAEx As UnauthorizedAccessException
                MessageBox.Show("Your account does not have administrator priviledges." & ControlChars.CrLf & "Make sure your account has administrator priviledges.", "Error: UnauthorizedAccessException", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ShutdownInstaller = 1
                Exit Sub
            Catch exFNFEx As FileNotFoundException
                MessageBox.Show("Unable to locate the 'files.install' file. The installation will stop now.", "Error: FileNotFoundException", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ShutdownInstaller = 1
                Exit Sub
            Catch exAEx As ArgumentException
                MessageBox.Show("Can not get access to directory, please make sure you have administrator priviledges. The installation will stop now.", "Error: ArgumentException", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ShutdownInstaller = 1
                Me.Close()
                Exit Sub
            End Try

            My.Computer.FileSystem.RenameFile(InstallWhat.strDirectory & "\" & InstallWhat.Selection(0) & InstallWhat.Selection(6) & InstallWhat.Selection(1) & "system.cfg", "system.cfg")

            ProgressBar1.Value = 50
        End If
    End Sub

    ''' <summary>
    ''' Clears the way for the rename in InstallConfig; a missing file returns early without
    ''' deleting anything.
    ''' </summary>
    Public Sub DeleteAutoexec()
        ProgressBar1.Value = 20

        'Deleting a read-only file is a real pain if you're not a smartass-nerd like me.
        'We have to tell VB to acces the file's attributes and then change it so that we can write to it and delete it.
        Dim fiPC As FileInfo = My.Computer.FileSystem.GetFileInfo(InstallWhat.strDirectory & "\autoexec.cfg")
        Try
            ' FileInfo.Delete fails on a read-only file, so clear the flag first. A missing file
            ' means there is nothing to delete.
            If Not fiPC.Exists Then Exit Sub
            fiPC.IsReadOnly = False
        Catch exFNFEx As FileNotFoundException
            Exit Sub
        Catch exAEx As ArgumentException
            MessageBox.Show("Can not get access to directory, please make sure you have administrator priviledges. The installation will stop now.", "Error: ArgumentException", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ShutdownInstaller = 1
            Me.Close()
        End Try

        Dim fiData As New FileInfo(InstallWhat.strDirectory & "\autoexec.cfg")
        ' Reached when the file existed; its read-only flag was cleared above, so that attribute
        ' no longer blocks Delete.
        fiData.Delete()
    End Sub

    ''' <summary>
    ''' Mirror of DeleteAutoexec for system.cfg.
    ''' </summary>
    Public Sub DeleteSystem()
        ProgressBar1.Value = 20

        'Deleting a read-only file is a real pain if you're not a smartass-nerd like me.
        'We have to tell VB to acces the file's attributes and then change it so that we can write to it and delete it.
        Dim fiPC As FileInfo = My.Computer.FileSystem.GetFileInfo(InstallWhat.strDirectory & "\system.cfg")
        Try
            If Not fiPC.Exists Then Exit Sub
            fiPC.IsReadOnly = False
        Catch exFNFEx As FileNotFoundException
            Exit Sub
        Catch exAEx As ArgumentException
            MessageBox.Show("Can not get access to directory, please make sure you have administrator priviledges. The installation will stop now.", "Error: ArgumentException", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ShutdownInstaller = 1
            Me.Close()
        End Try

        Dim fiData As New FileInfo(InstallWhat.strDirectory & "\system.cfg")
        fiData.Delete()
    End Sub

    Public Sub InjectToD()
        ' Points the cleanup at the "ascension" folder and clears a leftover mission_mission0.xml,
        ' which would otherwise make the MoveTo below fail because its target exists.
        strToDlevel = "ascension"
        CheckandDelete()
        ' Keeps a copy of the levels folder before the first level.pak is changed.
        InstallWhat.Backup()

        ' Ten levels, strToDs(0) to strToDs(9); each pass adds 5 to the progress bar.
        For layer As Integer = 0 To 9

            Dim ToD As New FastZip

            strToDlevel = InstallWhat.strToDs(layer)

            ' Extracts the level's mission_mission0.xml from the archive folder named after the
            ' level, which creates a subfolder of that name under strMyLocation.
            ToD.ExtractZip("files\files.install", MyLocation.strMyLocation, FastZip.Overwrite.Never, Nothing, "mission_mission0.xml", InstallWhat.strToDs(layer), False)

            Dim fiFileNew2 As New FileInfo(MyLocation.strMyLocation & "\" & InstallWhat.strToDs(layer) & "\" & "mission_mission0.xml")
            ' Moving the file out leaves the level subfolder empty, so the non-recursive
            ' DirectoryInfo.Delete below can remove it.
            fiFileNew2.MoveTo(MyLocation.strMyLocation & "mission_mission0.xml")

            Dim pak As New ZipFile(InstallWhat.strDirectory & "\game\levels\" & InstallWhat.strToDs(layer) & "\level.pak")
            pak.BeginUpdate()
            pak.Add("mission_mission0.xml")

            ' A read-only level.pak makes the commit throw UnauthorizedAccessException; the
            ' handler clears the flag, reopens the archive and repeats the update once, letting a
            ' second failure propagate.
            Try
                pak.CommitUpdate()
            Catch exUAEx As UnauthorizedAccessException
                Dim fiPC As FileInfo = My.Computer.FileSystem.GetFileInfo(InstallWhat.strDirectory & "\game\levels\" & InstallWhat.strToDs(layer) & "\level.pak")
                fiPC.IsReadOnly = False
                pak = New ZipFile(fiPC.FullName)
                pak.BeginUpdate()
                pak.Add("mission_mission0.xml")
                pak.CommitUpdate()
            End Try

            pak.Close()

            ' Removing the temporary copy each pass frees the MoveTo target for the next level.
            Dim fiFile As New FileInfo(MyLocation.strMyLocation & "mission_mission0.xml")
            fiFile.Delete()

            Dim diLevelDir As New DirectoryInfo(MyLocation.strMyLocation & InstallWhat.strToDs(layer))
            diLevelDir.Delete()

            ProgressBar1.Value += 5
        Next
    End Sub

    ''' <summary>
    ''' Extracts three files from the archive's Goodies folder and README.txt with an empty
    ''' directory filter; Overwrite.Never leaves copies already in strDirectory untouched.
    ''' </summary>
    Public Sub Goodies()
        Dim myZip As New FastZip

        myZip.ExtractZip("files\files.install", InstallWhat.strDirectory, FastZip.Overwrite.Never, Nothing, "crysis_SP_cvars_settings.xls", "Goodies", False)
        myZip.ExtractZip("files\files.install", InstallWhat.strDirectory, FastZip.Overwrite.Never, Nothing, "crysiscvarsvy9.gif", "Goodies", False)
        myZip.ExtractZip("files\files.install", InstallWhat.strDirectory, FastZip.Overwrite.Never, Nothing, "README.txt", "", False)
        myZip.ExtractZip("files\files.install", InstallWhat.strDirectory, FastZip.Overwrite.Never, Nothing, "Beginner Config.zip", "Goodies", False)
    End Sub

    Public Sub AiTweak()
        Dim myZip As New FastZip

        ' The tweak's files sit under game in the archive, their names holding the tweak's name
        ' from Selection(7). Overwrite.Always lets a new install replace an older copy of them.
        myZip.ExtractZip("files\files.install", InstallWhat.strDirectory, FastZip.Overwrite.Always, Nothing, InstallWhat.Selection(7), "game", False)
    End Sub

    Private Sub btnCancel_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Dim msgRes As DialogResult
        msgRes = MessageBox.Show("Are you sure you want to stop the installation?", "Exit?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If msgRes = DialogResult.Yes Then
            Me.Close()
        Else
            'do nothing
        End If
    End Sub

    ''' <summary>
    ''' Shows Thanks before closing this form.
    ''' </summary>
    Private Sub btnNext_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNext.Click
        Thanks.Show()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Deletes mission_mission0.xml from strMyLocation, then the strToDlevel folder; errors such as
    ''' a missing or non-empty folder are swallowed, so it can run when nothing is left over.
    ''' </summary>
    Public Sub CheckandDelete()
        Dim fiFile As New FileInfo(MyLocation.strMyLocation & "mission_mission0.xml")

        Try
            fiFile.Delete()
            Dim diLevelDir As New DirectoryInfo(MyLocation.strMyLocation & strToDlevel)
            diLevelDir.Delete()
        Catch

        End Try

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        intTimer += 1

        ' Disabled before Install so the blocking install runs only once; starting it from a tick
        ' rather than Load lets the form appear first.
        Timer1.Enabled = False
        Install()
        ' Error paths in InstallConfig only set the flag; the form is closed here after Install
        ' returns.
        If ShutdownInstaller = 1 Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Like CheckandDelete, but the mission file path joins strDirectory to the file name with no
    ''' separator, while the folder removed is still under strMyLocation.
    ''' </summary>
    Public Sub CheckandDelete2()
        Dim fiFile As New FileInfo(InstallWhat.strDirectory & "mission_mission0.xml")

        Try
            fiFile.Delete()
            Dim diLevelDir As New DirectoryInfo(MyLocation.strMyLocation & strToDlevel)
            diLevelDir.Delete()
        Catch

        End Try

    End Sub
End Class
