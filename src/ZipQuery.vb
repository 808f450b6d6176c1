' A search form over a comma-separated, Shift_JIS-encoded file that sits in the working directory.
' Load fixes the file path in zipfile, and both key handlers read it. Pressing Enter in either
' text box rereads the whole file and compiles the box text as a regex. TextBoxZip tests column 2
' and TextBoxAddress tests columns 6–8 joined together. Both fill the same list and status label.
Option Strict On
Imports System
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.IO

Public Class ZipQuery
    ''' <summary>
    ''' Empty until Load runs, so the handlers depend on Load having set it.
    ''' </summary>
    Dim zipfile As String

    Private Sub ZipQuery_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Resolved against the current working directory at load time, which may differ from the
        ' executable's folder.
        zipfile = System.Environment.CurrentDirectory + "\zip_sjis.csv"
    End Sub

    Private Sub TextBoxZip_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxZip.KeyPress

        Dim datas As String
        Dim strary() As String
        Dim i As Integer

        If e.KeyChar = ChrW(Keys.Enter) Then
            ' An empty box leaves the previous results and status untouched.
            If TextBoxZip.Text.Length = 0 Then
                Exit Sub
            End If

            ' The file is reread on every search, so changes to it appear without restarting.
            strary = File.ReadAllLines(zipfile, Encoding.GetEncoding("Shift_JIS"))
            ' Input is a regex pattern, so "." or "(" act as syntax. An invalid pattern is
            ' reported in the status bar.
            Dim reg As Regex
            Try
                reg = New Regex(TextBoxZip.Text)
            Catch ex As ArgumentException
                ToolStripStatusLabel1.Text = ex.Message
                Exit Sub
            End Try
            i = 0
            ListBoxResult.Items.Clear()
            ListBoxResult.BeginUpdate()

            For Each datas In strary
                ' Each row needs at least nine comma-separated fields, since indexes up to 8 are
                ' read. Quotes are not stripped.
                Dim ary() As String = datas.Split(","c)
                ' IsMatch is unanchored, so pattern "123" matches "1234567". Use "^123" to match
                ' only the start.
                If reg.IsMatch(ary(2)) = True Then
                    ' Shows column 2, a space, then columns 6, 7 and 8 with no separators.
                    ListBoxResult.Items.Add(ary(2) + " " + ary(6) + ary(7) + ary(8))
                    i = i + 1
                End If
            Next
            ListBoxResult.EndUpdate()
            ToolStripStatusLabel1.Text = CStr(i) + " records"
        End If

    End Sub

    Private Sub TextBoxAddress_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxAddress.KeyPress
        Dim datas As String
        Dim strary() As String
        Dim i As Integer

        If e.KeyChar = ChrW(Keys.Enter) Then
            If TextBoxAddress.Text.Length = 0 Then
                Exit Sub
            End If

            strary = File.ReadAllLines(zipfile, Encoding.GetEncoding("Shift_JIS"))
            Dim reg As Regex
            Try
                reg = New Regex(TextBoxAddress.Text)
            Catch ex As ArgumentException
                ToolStripStatusLabel1.Text = ex.Message
                Exit Sub
            End Try
            i = 0
            ListBoxResult.Items.Clear()
            ListBoxResult.BeginUpdate()

            For Each datas In strary
                Dim ary() As String = datas.Split(","c)
                ' Because the columns are joined first, a pattern can match across them. For
                ' example, "AB" matches when column 6 ends in "A" and column 7 starts with "B".
                If reg.IsMatch(ary(6) + ary(7) + ary(8)) = True Then
                    ' Uses the same display format as the TextBoxZip search, so results from both
                    ' look alike.
                    ListBoxResult.Items.Add(ary(2) + " " + ary(6) + ary(7) + ary(8))
                    i = i + 1
                End If
            Next
            ListBoxResult.EndUpdate()
            ToolStripStatusLabel1.Text = CStr(i) + " records"
        End If


    End Sub

End Class
