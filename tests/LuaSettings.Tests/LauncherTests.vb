Imports System.IO
Imports LuaSettings

''' <summary>
''' Each test gets its own instance of this class, so every test starts with a fresh, shown
''' Launcher, and Dispose releases that form afterwards.
''' </summary>
Public Class LauncherTests
    Implements IDisposable

    Private ReadOnly form As New Launcher()

    Public Sub New()
        ' The form must be shown first, because a control reports Visible as True only while its
        ' parent is visible too, so the visibility assertions would otherwise always fail.
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
    End Sub

    Private Function Item(Of T As Control)(name As String) As T
        ' Searches only the form's direct Controls by name, so a control nested inside a container
        ' would come back as Nothing.
        Return CType(form.Controls(name), T)
    End Function

    <Fact>
    Public Sub WindowOpensWithEffectOptionsHidden()
        For Each name In {"Rays", "Wind", "RaysCheck", "WindCheck", "WindRes"}
            Assert.False(Item(Of Control)(name).Visible, name)
        Next
        ' The preset resolutions must appear in exactly this order, largest first.
        Assert.Equal({"1920x1200", "1920x1080", "1366x768", "1280x1024", "1024x768", "800x600"},
                     Item(Of ComboBox)("ResBox").Items.Cast(Of String)())
    End Sub

    <Fact>
    Public Sub EffectsShowsAndClearsItsOptions()
        Item(Of CheckBox)("EffectsCheck").Checked = True
        For Each name In {"Rays", "Wind", "RaysCheck", "WindCheck"}
            Assert.True(Item(Of Control)(name).Visible, name)
        Next
        Item(Of CheckBox)("RaysCheck").Checked = True
        Item(Of CheckBox)("WindCheck").Checked = True
        ' Turning Effects off must hide and clear both sub-options even while they are checked,
        ' and it also hides WindRes, which became visible when WindCheck was checked.
        Item(Of CheckBox)("EffectsCheck").Checked = False
        For Each name In {"Rays", "Wind", "RaysCheck", "WindCheck", "WindRes"}
            Assert.False(Item(Of Control)(name).Visible, name)
        Next
        Assert.False(Item(Of CheckBox)("RaysCheck").Checked)
        Assert.False(Item(Of CheckBox)("WindCheck").Checked)
    End Sub

    <Fact>
    Public Sub WindShowsItsQuality()
        Item(Of CheckBox)("EffectsCheck").Checked = True
        Item(Of CheckBox)("WindCheck").Checked = True
        Assert.True(Item(Of ComboBox)("WindRes").Visible)
        Assert.Equal({"Low", "High"}, Item(Of ComboBox)("WindRes").Items.Cast(Of String)())
        Item(Of CheckBox)("WindCheck").Checked = False
        Assert.False(Item(Of ComboBox)("WindRes").Visible)
    End Sub

    ''' <summary>
    ''' The second case uses a size missing from the presets and an uppercase X. It expects 1600 and
    ''' 900, and no windRes line when wind is off.
    ''' </summary>
    <Theory>
    <InlineData(True, "1366x768", "resWidth=1366|resHeight=768|fullscreen=true|effectsEnabled=true|raysEnabled=true|windEnabled=true|windRes=High")>
    <InlineData(False, "1600X900", "resWidth=1600|resHeight=900|fullscreen=false|effectsEnabled=false|raysEnabled=false|windEnabled=false")>
    Public Sub LaunchWritesConfigAndStartsTheGame(allOn As Boolean, resolution As String, expected As String)
        Dim config = EarlierConfig()

        Item(Of ComboBox)("ResBox").Text = resolution
        For Each name In {"FullCheck", "EffectsCheck", "RaysCheck", "WindCheck"}
            Item(Of CheckBox)(name).Checked = allOn
        Next
        Item(Of ComboBox)("WindRes").Text = "High"
        Item(Of Button)("Launch").PerformClick()

        ' The header comes first, then one setting per line with no trailing newline, and the
        ' whole text replaces the earlier content.
        Assert.Equal("--Cubicle Configuration File" & Environment.NewLine & expected.Replace("|", Environment.NewLine),
                     File.ReadAllText(config))
    End Sub

    <Fact>
    Public Sub LaunchRefusesAResolutionWithoutTwoParts()
        Dim config = EarlierConfig()
        Item(Of ComboBox)("ResBox").Text = "1366"
        Item(Of Button)("Launch").PerformClick()

        Assert.Equal("from an earlier launch", File.ReadAllText(config))
        ' The relative name resolves against the base directory set in EarlierConfig.
        Assert.False(File.Exists("config.cfg"))
        Assert.True(form.Visible)
    End Sub

    Private Function EarlierConfig() As String
        Dim home = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        ' Where ApplicationData follows XDG_CONFIG_HOME, this gives each test its own empty
        ' settings folder.
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", home)
        Dim config = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Cubicle(dev)", "config.cfg")
        Directory.CreateDirectory(Path.GetDirectoryName(config))
        ' This seed text shows whether a launch overwrote the file.
        File.WriteAllText(config, "from an earlier launch")
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        Return config
    End Function
End Class
