<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The battery page's jobs, through the start and Frm_Bat as Program.Main joins them.
''' </summary>
Public Class BatteryPageTests
    Implements IDisposable

    ''' <summary>
    ''' Copied over Cfg at the start of each test, so the tests never write to this file.
    ''' </summary>
    ReadOnly Stub As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "controller.cfg")
    ReadOnly Cfg As String = Path.GetTempFileName()
    ''' <summary>
    ''' The tests change shared module state (IndataConfig, InitValue, ReadWriteFlag), and the
    ''' assembly runs them one at a time.
    ''' </summary>
    Dim Page As Frm_Bat

    ''' <summary>
    ''' Starts as Program.Main does, on a copy of the controller's stand-in, with 语言 set.
    ''' </summary>
    Private Function Open(ByVal language As String) As List(Of String)
        ' Overwrite is needed because GetTempFileName has already created Cfg.
        File.Copy(Stub, Cfg, True)
        Dim ini As String = Path.GetTempFileName()
        File.WriteAllText(ini, "语言=" & language)
        ReadInit(ini)
        File.Delete(ini)
        ' Words are read before the page is built, in the same order as Program.Main, so the page
        ' opens on them.
        Dim comments As List(Of String) = ReadConfig(Cfg)
        Page = New Frm_Bat
        Page.Show()
        Return comments
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If Page IsNot Nothing Then Page.Dispose()
        File.Delete(Cfg)
    End Sub

    <Fact>
    Public Sub StartShowsTheWordsInTheirControls()
        Open("0")
        With Page
            Assert.Equal({240, 120, 80, 110, 60, 30, 60, 30}, {.MyControl1.CTrackValue, .MyControl2.CTrackValue, .MyControl5.CTrackValue, .MyControl3.CTrackValue, .MyControl8.CTrackValue, .MyControl6.CTrackValue, .MyControl10.CTrackValue, .MyControl9.CTrackValue})
            Assert.True(.CheckBox2.Checked)
            Assert.Equal("额定电池电压", .MyControl1.CName)
            ' MyControl2's label shows its 120 percent of the rated volt base of 24.
            Assert.Equal("28.8V", .MyControl2.Label_Value.Text)
        End With
    End Sub

    <Fact>
    Public Sub LanguageOneShowsEnglishNames()
        Open("1")
        Assert.Equal("Rated Volt", Page.MyControl1.CName)
        Assert.Equal("Output Time", Page.MyControl9.CName)
    End Sub

    <Fact>
    Public Sub ClosingWritesTheChangedWordsBack()
        Dim comments As List(Of String) = Open("0")
        Page.MyControl1.CTrackValue = 120
        Page.MyControl9.NumericUpDown1.Value = 45
        Page.CheckBox2.Checked = False
        ' Closing puts the controls' values into IndataConfig; WriteConfig then writes them, as
        ' Program.Main does after Application.Run returns.
        Page.Close()
        WriteConfig(Cfg, comments)
        Dim lines() As String = File.ReadAllLines(Cfg)
        Assert.Equal(File.ReadAllLines(Stub).Take(37), lines.Take(37))
        ' Words 36 to 44 in order: the changed MyControl1 and MyControl9 words, 0 for the cleared
        ' box, and the others as read.
        Assert.Equal({"110", "120", "120", "80", "30", "60", "0", "60", "45"}, lines.Skip(37))
    End Sub

    <Fact>
    Public Sub LubricationBoxEnablesItsPanel()
        Open("0")
        Page.CheckBox2.Checked = False
        Assert.False(Page.Panel3.Enabled)
        Page.CheckBox2.Checked = True
        Assert.True(Page.Panel3.Enabled)
    End Sub

    <Fact>
    Public Sub RatedVoltIsTheBaseOfOverAndUnderVolt()
        Open("0")
        Page.MyControl1.NumericUpDown1.Value = 20
        ' 120 and 80 percent of the new base 20, so the page keeps the base of MyControl2 and
        ' MyControl5 on MyControl1's number.
        Assert.Equal("24.0V", Page.MyControl2.Label_Value.Text)
        Assert.Equal("16.0V", Page.MyControl5.Label_Value.Text)
    End Sub

    <Fact>
    Public Sub EnabledChangeReloadsOrSavesByFlag()
        Open("0")
        IndataConfig(37) = 200
        ReadWriteFlag = 1
        ' Disabling with flag 1 reloads the controls from the words and clears the flag.
        Page.Enabled = False
        Assert.Equal(200, Page.MyControl1.CTrackValue)
        Assert.Equal(0, ReadWriteFlag)
        Page.MyControl3.CTrackValue = 130
        ' Enabling saves nothing: word 36 stays 110 until a disable with flag 2.
        Page.Enabled = True
        Assert.Equal(110, IndataConfig(36))
        ReadWriteFlag = 2
        Page.Enabled = False
        Assert.Equal(130, IndataConfig(36))
        Assert.Equal(0, ReadWriteFlag)
    End Sub

    <Fact>
    Public Sub UnreadableFileLeavesTheWordsUnsetAndErrorFollowsLanguage()
        IndataConfig = Nothing
        Assert.Null(ReadConfig(Path.Combine(Path.GetTempPath(), "none.cfg")))
        File.WriteAllLines(Cfg, {"'", "1", "x"})
        ' A word that CUShort cannot convert fails the whole read, even after a good word, and
        ' IndataConfig keeps its earlier Nothing.
        Assert.Null(ReadConfig(Cfg))
        Assert.Null(IndataConfig)
        InitValue(1) = "0"
        ' Info picks its text by the language in InitValue(1): 0 gives Chinese, 1 English.
        Assert.Equal("读取配置数据错误", Info(info_Text.读取配置数据错误))
        InitValue(1) = "1"
        Assert.Equal("Read config data error", Info(info_Text.读取配置数据错误))
    End Sub
End Class
