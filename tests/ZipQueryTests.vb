Imports System.IO
Imports System.Reflection
Imports System.Text
Imports System.Windows.Forms
Imports Xunit

' Drives the ZipQuery window as a user does: Load reads zip_sjis.csv from the working
' directory, then a pattern and Enter in a text box fill the list and the status bar.
Public Class ZipQueryTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test gets its own random directory, data
    ''' file and form.
    ''' </summary>
    Private ReadOnly dir As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly form As ZipQuery2.ZipQuery

    Public Sub New()
        Directory.CreateDirectory(dir)
        ' Writes three rows with the zip code in the third field and prefecture, city and town in
        ' the seventh to ninth fields; the expected results show the code followed by those three
        ' joined.
        File.WriteAllLines(Path.Combine(dir, "zip_sjis.csv"), {
            "13101,100  ,1000001,ﾄｳｷｮｳﾄ,ﾁﾖﾀﾞｸ,ﾁﾖﾀﾞ,東京都,千代田区,千代田,0,0,0,0,0,0",
            "27127,530  ,5300001,ｵｵｻｶﾌ,ｵｵｻｶｼｷﾀｸ,ｳﾒﾀﾞ,大阪府,大阪市北区,梅田,0,0,1,0,0,0",
            "40133,810  ,8100001,ﾌｸｵｶｹﾝ,ﾌｸｵｶｼﾁｭｳｵｳｸ,ﾃﾝｼﾞﾝ,福岡県,福岡市中央区,天神,0,0,1,0,0,0"},
            Encoding.GetEncoding("Shift_JIS"))
        ' Must be set before the form is created and shown, because the form finds the data file
        ' relative to the working directory.
        Environment.CurrentDirectory = dir
        form = New ZipQuery2.ZipQuery()
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Close()
        Directory.Delete(dir, True)
    End Sub

    Private Sub Enter(boxName As String, pattern As String)
        ' Controls looks up only direct children by name, so both boxes must sit directly on the
        ' form.
        Dim box As Control = form.Controls(boxName)
        box.Text = pattern
        ' OnKeyPress is protected, so reflection raises KeyPress with character 13, as a real
        ' Enter key would.
        GetType(Control).GetMethod("OnKeyPress", BindingFlags.Instance Or BindingFlags.NonPublic).
            Invoke(box, {New KeyPressEventArgs(ChrW(Keys.Enter))})
    End Sub

    Private Function Results() As String()
        Return CType(form.Controls("ListBoxResult"), ListBox).Items.Cast(Of String)().ToArray()
    End Function

    Private Function Status() As String
        Return CType(form.Controls("StatusStrip"), StatusStrip).Items("ToolStripStatusLabel1").Text
    End Function

    <Fact>
    Public Sub ZipSearchListsCodesContainingThePattern()
        ' "100" occurs in 1000001 at the start and in 8100001 from the second digit, giving two
        ' matches.
        Enter("TextBoxZip", "100")
        Assert.Equal({"1000001 東京都千代田区千代田", "8100001 福岡県福岡市中央区天神"}, Results())
        Assert.Equal("2 records", Status())
    End Sub

    <Fact>
    Public Sub AddressSearchMatchesAcrossCityAndTown()
        ' The pattern spans the city 大阪市北区 and the town 梅田, so it matches only on the joined
        ' address.
        Enter("TextBoxAddress", "市北区梅")
        Assert.Equal({"5300001 大阪府大阪市北区梅田"}, Results())
        Assert.Equal("1 records", Status())
    End Sub

    <Fact>
    Public Sub EnterOnAnEmptyBoxLeavesListAndStatus()
        Enter("TextBoxZip", "530")
        Enter("TextBoxZip", "")
        Enter("TextBoxAddress", "")
        Assert.Equal({"5300001 大阪府大阪市北区梅田"}, Results())
        Assert.Equal("1 records", Status())
    End Sub

    <Fact>
    Public Sub InvalidPatternIsReportedAndLeavesTheList()
        Enter("TextBoxZip", "530")
        ' Unbalanced "(" and unclosed "[" are invalid regular expressions, so the status loses its
        ' record count while the list from "530" stays.
        Enter("TextBoxZip", "(10")
        Assert.DoesNotContain("records", Status())
        Enter("TextBoxAddress", "[a")
        Assert.DoesNotContain("records", Status())
        Assert.Equal({"5300001 大阪府大阪市北区梅田"}, Results())
    End Sub
End Class
