Imports System.Globalization
Imports System.Text.RegularExpressions
Imports System.Threading

''' <summary>
''' The start (WMI stand-in's language branch, the chart stand-in), the cell data files and the
''' Japanese UI. The WMI stand-in reads CultureInfo.InstalledUICulture, which Mono takes from LANG
''' when the process starts, so a test run reaches one branch only: the English one under C or
''' en_US, the Japanese one when dotnet test runs with LANG=ja_JP.UTF-8.
''' </summary>
Public Class StartupAndLanguageTests
    Inherits ProgramTestBase

    ''' <summary>
    ''' Read once from the installed UI culture (LCID 1041 is ja-JP), so every test that compares
    ''' against it checks whichever branch this run reaches with the same assertions.
    ''' </summary>
    Private Shared ReadOnly JapaneseOS As Boolean = CultureInfo.InstalledUICulture.LCID = 1041

    <Fact>
    Public Sub Start_ConstructorTakesTheInstalledCulturesBranch_AndGraphAddLandsInTheSeries()
        ' Both thread cultures are kept because the FrmMain constructor changes the UI culture, as
        ' the assertion below shows. The Finally puts them back so that later tests on this thread
        ' run under the original cultures.
        Dim ui As CultureInfo = Thread.CurrentThread.CurrentUICulture, cu As CultureInfo = Thread.CurrentThread.CurrentCulture
        Try
            Using f As New FrmMain
                ' Japanese OS: the saved language (ja-JP by default); otherwise en-US, saved and locked.
                Dim lang As String = If(JapaneseOS, "ja-JP", "en-US")
                Assert.Equal(Not JapaneseOS, SetData.EnglishOnly)
                Assert.Equal(lang, SetData.Language)
                Assert.Equal(lang, Thread.CurrentThread.CurrentUICulture.Name)
                ' The empty default comes back on a Japanese OS because nothing is written there.
                ' Otherwise the constructor saved en-US.
                Assert.Equal(If(JapaneseOS, "", "en-US"), GetSetting("AW-Multi", "SYSTEM", "Language", ""))

                CallPrivate(f, "Graph_Init")
                CallPrivate(f, "Graph_Add", 3, 5400, 0.753F)
                ' Channel 3 goes into Series(2), so the series index is the channel minus one. X
                ' is in days: 5400 s / 86400 = 0.0625.
                Dim p = f.Chart1.Series(2).Points.Last()
                Assert.Equal(5400 / 86400.0, p.XValue, 6)
                Assert.Equal(0.753, p.YValues(0), 3)
                ' 2/24 of a day is two hours, which covers the point at 1.5 hours.
                Assert.Equal(2 / 24.0, f.Chart1.ChartAreas(0).AxisX.Maximum, 6)
            End Using
        Finally
            Thread.CurrentThread.CurrentUICulture = ui : Thread.CurrentThread.CurrentCulture = cu
        End Try
    End Sub

    ''' <summary>A file is saved with the texts of one culture and loaded under another.</summary>
    <Theory>
    <InlineData("en-US", "en-US")>
    <InlineData("ja-JP", "ja-JP")>
    <InlineData("ja-JP", "en-US")>
    Public Sub CellDataAndMakerFiles_LoadBackTheSavedValues(ByVal saveCulture As String, ByVal loadCulture As String)
        ' Only the UI culture is switched in this test, so only it needs restoring.
        Dim ui As CultureInfo = Thread.CurrentThread.CurrentUICulture
        Dim cellFile As String = Path.Combine(WorkDir, "cell.awcell"), makerFile As String = Path.Combine(WorkDir, "maker.awmaker")
        Dim cell As New UserCellData_t With {.SerialNo = 42, .Quick_LineType = 2, .Stability_LineType = 1,
            .Measure5MinValue = 0.511F, .MeasureTimeValue = 0.522F, .ResponseTimeAdjValue = -0.012F,
            .Comment = "ROOM A", .OperatorName = "TANAKA",
            .Quick_StdAw = {0, 0.113F, 0.753F, 0.973F}, .Stability_StdAw = {0, 0.33F, 0.851F, 0.936F}}
        ' Each array has four entries (0 to 3). Only entries 1 and 2 are filled below, and
        ' Describe compares only those two.
        ReDim cell.Quick_Coefs(3) : ReDim cell.Stability_Coefs(3)
        ' Five maker coefficients (0 to 4). For example, i = 2 gives Aw 0.3, a 1.03, b -0.006 in
        ' quick.
        Dim quick(4), stability(4) As AwAdjustCoefs_t
        For i As Integer = 0 To 4
            quick(i) = New AwAdjustCoefs_t With {.Aw = 0.1F * (i + 1), .a = 1.01F + i / 100.0F, .b = -0.002F * i}
            stability(i) = New AwAdjustCoefs_t With {.Aw = 0.15F * (i + 1), .a = 0.97F - i / 100.0F, .b = 0.003F * i}
            ' In a single-line If, both assignments after the colon are under the condition, so
            ' entries 0 and 3 stay default.
            If i = 1 OrElse i = 2 Then cell.Quick_Coefs(i) = quick(i) : cell.Stability_Coefs(i) = stability(i)
        Next
        Try
            ' In the third case the file is saved under ja-JP and loaded under en-US. That checks
            ' that the file contents do not depend on the UI culture.
            Thread.CurrentThread.CurrentUICulture = New CultureInfo(saveCulture)
            Assert.Equal(0, UserCellData_FileSave(cellFile, cell))
            Assert.Equal(0, MakerCellData_FileSave(makerFile, 4, quick, 3, stability))

            Thread.CurrentThread.CurrentUICulture = New CultureInfo(loadCulture)
            Dim loaded As New UserCellData_t
            Dim lQuick(4), lStability(4) As AwAdjustCoefs_t, lQuickType, lStabilityType As Integer
            ' Any message box raised while loading is answered and recorded. The empty list shows
            ' the load reported nothing.
            Using answers As New MessageAnswerer(DialogResult.OK)
                Assert.Equal(0, UserCellData_FileLoad(cellFile, loaded))
                Assert.Equal(0, MakerCellData_FileLoad(makerFile, lQuickType, lQuick, lStabilityType, lStability))
                Assert.Empty(answers.Texts)
            End Using
            ' The records are compared as Describe strings, so float noise beyond the printed
            ' decimals is ignored and a failure shows the whole record.
            Assert.Equal(Describe(cell), Describe(loaded))
            Assert.Equal(4, lQuickType)
            Assert.Equal(3, lStabilityType)
            Assert.Equal(Describe(quick), Describe(lQuick))
            Assert.Equal(Describe(stability), Describe(lStability))
        Finally
            Thread.CurrentThread.CurrentUICulture = ui
        End Try
    End Sub

    <Fact>
    Public Sub JapaneseResources_EveryTextInJapanese_FormatsAndFiltersKept()
        Dim ja As New CultureInfo("ja-JP")
        ' With tryParents False, a missing Japanese set yields Nothing instead of falling back to
        ' the neutral texts.
        Dim neutral = My.Resources.ResourceManager.GetResourceSet(CultureInfo.InvariantCulture, True, False)
        Dim japanese = My.Resources.ResourceManager.GetResourceSet(ja, True, False)
        For Each entry As DictionaryEntry In neutral
            ' Non-string resources such as images have no text to translate.
            If TypeOf entry.Value IsNot String Then Continue For
            Dim key As String = CStr(entry.Key), en As String = CStr(entry.Value), jp As String = japanese.GetString(key)
            Assert.True(jp IsNot Nothing, key)
            ' The placeholders must match in the same order. For example, "{0} of {1}" needs {0}
            ' and then {1} in the Japanese text too.
            Assert.Equal(Regex.Matches(en, "\{\d+\}").Cast(Of Match).Select(Function(m) m.Value), Regex.Matches(jp, "\{\d+\}").Cast(Of Match).Select(Function(m) m.Value))
            ' For a file-dialog filter "description|pattern", part 1 is the pattern, which stays
            ' the same while the description is translated.
            If key.EndsWith("_FILTER") Then Assert.Equal(en.Split("|"c)(1), jp.Split("|"c)(1))
        Next

        Dim ui As CultureInfo = Thread.CurrentThread.CurrentUICulture
        Try
            Thread.CurrentThread.CurrentUICulture = ja
            Assert.Equal("セルデータファイル", My.Resources.FILE_TITLE_CELL_DATA_FILE)
            ' The ranges cover hiragana, katakana and common kanji, so at least one Japanese
            ' character must appear.
            Assert.Matches("[ぁ-んァ-ン一-龥]", My.Resources.DLGMSG_CHANGE_LANGUAGE)
        Finally
            Thread.CurrentThread.CurrentUICulture = ui
        End Try

        ' Every form and panel has its Japanese set in the satellite assembly.
        Dim program As Reflection.Assembly = GetType(FrmMain).Assembly
        For Each name As String In program.GetManifestResourceNames().Where(Function(n) n.EndsWith(".resources"))
            ' The base name is the neutral resource name without its extension. The
            ' ResourceManager built from it looks up the ja satellite set.
            Dim baseName As String = name.Substring(0, name.Length - ".resources".Length)
            Assert.True(New Resources.ResourceManager(baseName, program).GetResourceSet(ja, True, False) IsNot Nothing, baseName)
        Next
    End Sub

    <Fact>
    Public Sub LanguageMenu_TheChoiceIsWhatTheNextStartApplies()
        Dim ui As CultureInfo = Thread.CurrentThread.CurrentUICulture, cu As CultureInfo = Thread.CurrentThread.CurrentCulture
        Try
            Using answers As New MessageAnswerer(DialogResult.OK), f As New FrmMain
                ' Each menu click saves Language at once. The second click's message box is the
                ' language-change notice.
                CallPrivate(f, "MnuLanguage_Japanese_Click", Nothing, EventArgs.Empty)
                Assert.Equal("ja-JP", GetSetting("AW-Multi", "SYSTEM", "Language"))
                CallPrivate(f, "MnuLanguage_English_Click", Nothing, EventArgs.Empty)
                Assert.Equal("en-US", GetSetting("AW-Multi", "SYSTEM", "Language"))
                Assert.True(f.MnuLanguage_English.Checked AndAlso Not f.MnuLanguage_Japanese.Checked)
                Assert.Equal(2, answers.Texts.Count)
                Assert.Contains(My.Resources.DLGMSG_CHANGE_LANGUAGE, answers.Texts(1))
            End Using

            ' The next start: the constructor, then FrmMain_Load's Load_Registry and SetLanguage.
            Using f As New FrmMain
                ' en-US holds on both branches: the Japanese OS applies the saved choice, and any
                ' other OS is locked to en-US.
                Assert.Equal("en-US", Thread.CurrentThread.CurrentUICulture.Name)
                Assert.Equal(Not JapaneseOS, SetData.EnglishOnly)
                Load_Registry()
                CallPrivate(f, "SetLanguage")
                ' The language menu is enabled only on a Japanese OS. On other systems English
                ' stays checked.
                Assert.Equal(JapaneseOS, f.MnuLanguage.Enabled)
                Assert.True(f.MnuLanguage_English.Checked AndAlso Not f.MnuLanguage_Japanese.Checked)
            End Using
        Finally
            Thread.CurrentThread.CurrentUICulture = ui : Thread.CurrentThread.CurrentCulture = cu
        End Try
    End Sub

    ''' <summary>
    ''' Flattens the record into one ";"-joined string. It uses coefficients 1 and 2 through the
    ''' other overload, floats to three decimals, and both StdAw arrays run together.
    ''' </summary>
    Private Shared Function Describe(ByVal c As UserCellData_t) As String
        Return String.Join(";", c.SerialNo, c.Quick_LineType, c.Stability_LineType, Describe(c.Quick_Coefs.Skip(1).Take(2)),
            Describe(c.Stability_Coefs.Skip(1).Take(2)), c.Measure5MinValue.ToString("0.000"), c.MeasureTimeValue.ToString("0.000"),
            c.ResponseTimeAdjValue.ToString("0.000"), c.Comment, c.OperatorName,
            String.Join(",", c.Quick_StdAw.Concat(c.Stability_StdAw).Select(Function(v) v.ToString("0.000"))))
    End Function

    ''' <summary>
    ''' Each coefficient becomes "Aw/a/b". For example, quick(1) gives 0.200/1.02000/-0.00200.
    ''' </summary>
    Private Shared Function Describe(ByVal coefs As IEnumerable(Of AwAdjustCoefs_t)) As String
        Return String.Join(",", coefs.Select(Function(k) k.Aw.ToString("0.000") & "/" & k.a.ToString("0.00000") & "/" & k.b.ToString("0.00000")))
    End Function
End Class
