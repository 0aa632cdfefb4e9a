Imports Microsoft.Win32

''' <summary>
''' Drives each wizard step form directly, checking what it stores in InstallWhat.Selection, when
''' Next turns on, and which message boxes appear.
''' </summary>
Public Class StepsTests
    Inherits WizardTest

    <Fact>
    Public Sub EulaAcceptingEnablesNextWhichOpensBrowse()
        Dim f As New EULA
        f.Show()
        Assert.False(f.btnNext.Enabled)
        f.chkAccept.Checked = True
        Assert.True(f.btnNext.Enabled)

        ' Next clears StopNow before closing, so the EULA closes without a prompt and Browse stays
        ' open.
        f.btnNext.PerformClick()

        Assert.True(f.IsDisposed)
        Assert.Single(Application.OpenForms.OfType(Of Browse)())
    End Sub

    <Fact>
    Public Sub EulaClosingAsksAndNoKeepsTheStep()
        Dim f As New EULA
        f.Show()
        ' Boxes clicks No on the quit prompt, so FormClosing cancels and the form stays.
        Boxes.Answer = "No"
        f.Close()
        Assert.Equal({"Exit?"}, Boxes.Captions)
        Assert.False(f.IsDisposed)
    End Sub

    <Theory>
    <InlineData("Software\Crytek\Crysis")>
    <InlineData("Software\Wow6432Node\Crytek\Crysis")>
    Public Sub BrowseShowsTheRegisteredFolder(key As String)
        ' Both the plain key and the Wow6432Node key must be found; each case writes the real
        ' registry and removes the key in Finally.
        Registry.LocalMachine.CreateSubKey(key).SetValue("InstallDir", "/games/crysis")
        Try
            Dim f As New Browse
            f.Show()
            Assert.Equal("/games/crysis", f.TextBox1.Text)
            Assert.True(f.btnNext.Enabled)
        Finally
            Registry.LocalMachine.DeleteSubKeyTree(key)
        End Try
    End Sub

    <Fact>
    Public Sub RegistryReadTellsWhyNoValueCameBack()
        ' A binary value must give Nothing with some other error text, while a missing value gives
        ' the fixed text, so callers can tell the two apart. errInfo comes back through the
        ' argument.
        Registry.LocalMachine.CreateSubKey("Software\Triple.Tests").SetValue("Binary", New Byte() {1})
        Try
            Dim errInfo As String = ""
            Assert.Null(RegRead.RegValue(RegistryHive.LocalMachine, "Software\Triple.Tests", "Binary", errInfo))
            Assert.NotEqual("", errInfo)
            Assert.NotEqual("No value found for requested registry key", errInfo)

            ' Reset so the second call's text is checked on its own.
            errInfo = ""
            Assert.Null(RegRead.RegValue(RegistryHive.LocalMachine, "Software\Triple.Tests", "Missing", errInfo))
            Assert.Equal("No value found for requested registry key", errInfo)
        Finally
            Registry.LocalMachine.DeleteSubKeyTree("Software\Triple.Tests")
        End Try
    End Sub

    <Fact>
    Public Sub BrowseKeepsNextDisabledWithoutARegisteredFolder()
        ' Passing False stops DeleteSubKeyTree from throwing when the key is already absent; only
        ' the plain key is removed.
        Registry.LocalMachine.DeleteSubKeyTree("Software\Crytek\Crysis", False)
        Dim f As New Browse
        f.Show()
        Assert.Equal("", f.TextBox1.Text)
        Assert.False(f.btnNext.Enabled)
    End Sub

    <Fact>
    Public Sub DirectXStoresTheVersionAndClearsTheOtherBox()
        Dim f As New DirectX
        f.Show()
        Assert.False(f.btnNext.Enabled)

        ' Ticking one box clears the others: xpdx9 unchecks vdx10, vdx9 unchecks xpdx9, and both
        ' dx9 boxes store "dx9".
        f.vdx10.Checked = True
        Assert.Equal("dx10", InstallWhat.Selection(0))
        Assert.True(f.btnNext.Enabled)

        f.xpdx9.Checked = True
        Assert.Equal("dx9", InstallWhat.Selection(0))
        Assert.False(f.vdx10.Checked)

        f.vdx9.Checked = True
        Assert.Equal("dx9", InstallWhat.Selection(0))
        Assert.False(f.xpdx9.Checked)
    End Sub

    <Fact>
    Public Sub LevelOfConfigStoresTheLevelAndShowsTheLevel5NoticeOncePerPick()
        Dim f As New LoC
        f.Show()
        ' Picked in order, the levels store "1" to "6" in slot 1; High, at index 4, stores "5".
        Dim levels = {f.Low, f.LowToMedium, f.Medium, f.MediumToHigh, f.High, f.UltraHigh}
        For i = 0 To levels.Length - 1
            levels(i).Checked = True
            Assert.Equal(CStr(i + 1), InstallWhat.Selection(1))
        Next
        Assert.Equal({"Warning"}, Boxes.Captions)

        ' Coming back to High from UltraHigh is a new pick and shows the notice again.
        f.High.Checked = True
        Assert.Equal(2, Boxes.Captions.Count)

        ' Unticking and reticking High with no other level in between shows no box.
        f.High.Checked = False
        f.High.Checked = True
        Assert.Equal(2, Boxes.Captions.Count)
        Assert.True(f.btnNext.Enabled)
    End Sub

    <Fact>
    Public Sub AdditionalStoresTheChoicesAndWaitsForBothGroups()
        Dim f As New Additional
        f.Show()

        ' The config choice goes to slot 4, with the last pick winning; Next waits until a shadow
        ' group is also picked.
        f.InstallAutoexec.Checked = True
        Assert.Equal("Autoexec.cfg", InstallWhat.Selection(4))
        f.installSystem.Checked = True
        Assert.Equal("System.cfg", InstallWhat.Selection(4))
        Assert.False(f.btnNext.Enabled)

        f.grpUS.Checked = True
        Assert.Equal("US", InstallWhat.Selection(6))
        Assert.True(f.btnNext.Enabled)
        f.grpRS.Checked = True
        Assert.Equal("RS", InstallWhat.Selection(6))

        ' Time of day stores "Yes" or "No" in slot 2, and the AI tweak buttons store their name in
        ' slot 7; Next doesn't wait for either.
        f.InstallToD.Checked = True
        Assert.Equal("Yes", InstallWhat.Selection(2))
        f.InstallToD.Checked = False
        Assert.Equal("No", InstallWhat.Selection(2))

        f.rbnNightjar.Checked = True
        Assert.Equal("nightjar", InstallWhat.Selection(7))
        f.rbnIronwolf.Checked = True
        Assert.Equal("ironwolf", InstallWhat.Selection(7))
    End Sub
End Class
