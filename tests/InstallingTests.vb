Imports ICSharpCode.SharpZipLib.Zip

Public Class InstallingTests
    Inherits WizardTest

    ''' <summary>
    ''' Each test instance gets its own temp folder, named by a GUID in "N" form (32 hex digits, no
    ''' hyphens), so runs don't share files.
    ''' </summary>
    Private ReadOnly game As String = Path.Combine(Path.GetTempPath(), "triple-game-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly installer As New Installing

    ''' <summary>
    ''' Makes a game folder with a small level.pak in each level, and opens the install step as
    ''' the program does, from its own folder, with the timer stopped so the test runs each part.
    ''' </summary>
    Public Sub New()
        ' One folder per InstallWhat.strToDs entry, each with a level.pak zip holding a single
        ' one-byte terrain.dat entry, so the time-of-day test has real archives to patch.
        For Each level In InstallWhat.strToDs
            Directory.CreateDirectory(GameFile("game", "levels", level))
            Using pak As New ZipOutputStream(File.Create(GameFile("game", "levels", level, "level.pak")))
                pak.PutNextEntry(New ZipEntry("terrain.dat"))
                pak.WriteByte(1)
            End Using
        Next
        InstallWhat.strDirectory = game
        ' Relative paths resolve against the test output folder; the missing-archive test moves
        ' this to the game folder, where nothing is found.
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        installer.Timer1.Enabled = False
        installer.Show()
    End Sub

    Public Overrides Sub Dispose()
        MyBase.Dispose()
        Directory.Delete(game, True)
    End Sub

    Private Function GameFile(ByVal ParamArray parts() As String) As String
        ' Prepends the game folder, so GameFile("Goodies") is the Goodies folder inside it and
        ' GameFile() with no parts is the game folder itself.
        Return Path.Combine({game}.Concat(parts).ToArray())
    End Function

    <Theory>
    <InlineData("Autoexec.cfg", "dx9", "RS", "3", "autoexec.cfg", True)>
    <InlineData("System.cfg", "dx10", "US", "6", "system.cfg", False)>
    Public Sub ConfigInstallsTheChosenFileUnderItsRealName(choice As String, dx As String, shadow As String, level As String, realName As String, oldFile As Boolean)
        If oldFile Then
            File.WriteAllText(GameFile(realName), "old")
            File.SetAttributes(GameFile(realName), FileAttributes.ReadOnly)
        End If
        ' Slots used: 0 DirectX, 6 shadows, 1 level, 4 config file choice.
        InstallWhat.Selection(0) = dx
        InstallWhat.Selection(6) = shadow
        InstallWhat.Selection(1) = level
        InstallWhat.Selection(4) = choice

        installer.InstallConfig()

        ' The content echoes each choice, so the first case expects "-- placeholder: dx9, RS
        ' shadows, level 3, autoexec.cfg", written under the lower-case name.
        Assert.Equal($"-- placeholder: {dx}, {shadow} shadows, level {level}, {realName}", File.ReadAllText(GameFile(realName)).Trim())
        ' Only that one file may be in the game root, so the old read-only copy isn't kept
        ' alongside it.
        Assert.Equal({realName}, Directory.GetFiles(game).Select(AddressOf Path.GetFileName))
        Assert.Empty(Boxes.Captions)
    End Sub

    <Fact>
    Public Sub TimeOfDayGoesIntoEveryLevelPakAfterABackup()
        ' Besides patching each pak, the call must leave no level folder, mission file or backup
        ' zip in MyLocation.strMyLocation.
        installer.InjectToD()

        For Each level In InstallWhat.strToDs
            Using pak As New ZipFile(GameFile("game", "levels", level, "level.pak"))
                Dim entry = pak.GetEntry("mission_mission0.xml")
                Using reader As New StreamReader(pak.GetInputStream(entry))
                    ' The trailing space makes the level name end there, so a name that starts
                    ' another one can't pass for it.
                    Assert.Contains("Time of Day for " & level & " ", reader.ReadToEnd())
                End Using
            End Using
            Assert.False(Directory.Exists(MyLocation.strMyLocation & level))
        Next
        Assert.False(File.Exists(MyLocation.strMyLocation & "mission_mission0.xml"))
        Assert.False(File.Exists(MyLocation.strMyLocation & "Crysis-Level-Folder-Backup.zip"))
        ' The backup zip goes to the game folder with one level/level.pak entry per level,
        ' compared in sorted order.
        Using backup As New ZipFile(GameFile("Crysis-Level-Folder-Backup.zip"))
            Assert.Equal(InstallWhat.strToDs.Select(Function(l) l & "/level.pak").OrderBy(Function(n) n),
                         backup.Cast(Of ZipEntry)().Select(Function(e) e.Name).OrderBy(Function(n) n))
        End Using
    End Sub

    <Theory>
    <InlineData("ironwolf", "ironwolf_hard_delta_ai.lua")>
    <InlineData(Nothing, Nothing)>
    Public Sub InstallPutsTheChosenAiTweakAndTheGoodiesIntoTheGameFolder(tweak As String, tweakFile As String)
        ' Slot 7 holds the AI tweak; Nothing means none, so no tweak file is expected.
        InstallWhat.Selection = {"dx9", "1", "No", "Advanced", "Autoexec.cfg", Nothing, "US", tweak}

        installer.Install()

        Dim ai = GameFile("game", "Scripts", "AI")
        ' Scripts\AI may not exist without a tweak; a missing folder counts as empty.
        Assert.Equal(If(tweakFile Is Nothing, {}, {tweakFile}), If(Directory.Exists(ai), Directory.GetFiles(ai).Select(AddressOf Path.GetFileName), {}))
        Assert.True(File.Exists(GameFile("autoexec.cfg")))
        Assert.True(File.Exists(GameFile("README.txt")))
        ' Ordinal order puts "Beginner Config.zip" first, since upper-case B (66) sorts before
        ' lower-case c (99).
        Assert.Equal({"Beginner Config.zip", "crysis_SP_cvars_settings.xls", "crysiscvarsvy9.gif"},
                     Directory.GetFiles(GameFile("Goodies")).Select(AddressOf Path.GetFileName).OrderBy(Function(n) n, StringComparer.Ordinal))
        Assert.Empty(Boxes.Captions)
        Assert.Equal(100, installer.ProgressBar1.Value)
        Assert.True(installer.btnNext.Enabled)
    End Sub

    <Theory>
    <InlineData("Autoexec.cfg")>
    <InlineData("System.cfg")>
    Public Sub UnusableGameFolderStopsTheInstallWithAMessage(choice As String)
        ' For either config choice, an empty game folder must end in one box captioned "Error: "
        ' plus the exception type, and a disposed form.
        InstallWhat.strDirectory = ""
        InstallWhat.Selection = {"dx9", "1", "No", "Advanced", choice, Nothing, "US", Nothing}

        installer.Install()

        Assert.Equal({"Error: ArgumentException"}, Boxes.Captions)
        Assert.True(installer.IsDisposed)
    End Sub

    <Theory>
    <InlineData(False, "Error: DirectoryNotFoundException")>
    <InlineData(True, "Error: FileNotFoundException")>
    Public Sub MissingArchiveStopsTheInstallWithAMessage(filesFolder As Boolean, caption As String)
        ' The current folder now has no files archive: without the files folder the error is
        ' DirectoryNotFoundException, and with an empty one it is FileNotFoundException.
        Environment.CurrentDirectory = game
        If filesFolder Then Directory.CreateDirectory(GameFile("files"))
        InstallWhat.Selection = {"dx9", "1", "No", "Advanced", "Autoexec.cfg", Nothing, "US", "nightjar"}

        installer.Install()

        Assert.Equal({caption}, Boxes.Captions)
        ' The private ShutdownInstaller field is read by reflection and must be 1 after the
        ' failure.
        Assert.Equal(1, GetType(Installing).GetField("ShutdownInstaller", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(installer))
        Assert.Empty(Directory.GetFiles(game))
        Assert.False(Directory.Exists(GameFile("Goodies")))
        Assert.False(installer.btnNext.Enabled)
    End Sub
End Class
