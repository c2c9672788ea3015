Imports System.IO
Imports System.Reflection
Imports System.Text
Imports ZenvaVex.CustomControl

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test resets the shared f_strCommentWord on entry and exit. Parallel runs are disabled for
''' the assembly because that module field is global state.
''' </summary>
Public Class SortDiffTests
    Implements IDisposable

    ''' <summary>
    ''' Each test instance gets its own random temp folder, and Dispose deletes it recursively.
    ''' </summary>
    Private ReadOnly m_strFolder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())

    Public Sub New()
        Directory.CreateDirectory(m_strFolder)
        f_strCommentWord = Nothing
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        f_strCommentWord = Nothing
        Directory.Delete(m_strFolder, True)
    End Sub

    Private Function WriteFile(ByVal strName As String, ParamArray strLines() As String) As String
        Dim strPath As String = Path.Combine(m_strFolder, strName)
        ' Inputs are written as shift_jis, the same encoding the CSV test reads back.
        File.WriteAllLines(strPath, strLines, Encoding.GetEncoding("shift_jis"))
        Return strPath
    End Function

    ''' <summary>
    ''' Both files have fixed names in the folder, so a second call in one test overwrites the first
    ''' pair.
    ''' </summary>
    Private Function SortDiff(ByVal strOrg() As String, ByVal strCmp() As String) As clsSortDiff
        Dim objSortDiff As New clsSortDiff
        objSortDiff.OrgFileName = WriteFile("org.txt", strOrg)
        objSortDiff.CmpFileName = WriteFile("cmp.txt", strCmp)
        Return objSortDiff
    End Function

    Private Shared Function Rows(ByVal objTable As DataTable) As String()
        ' Each row becomes "original|compare". An empty side means that line exists only in the
        ' other file; "a|" means "a" is only in the original.
        Return objTable.Rows.Cast(Of DataRow)().Select(Function(r) r(0).ToString & "|" & r(1).ToString).ToArray()
    End Function

    Private Function Diff(ByVal strOrg() As String, ByVal strCmp() As String, Optional ByVal blnUnMach As Boolean = False) As String()
        Return Rows(SortDiff(strOrg, strCmp).ffnc_objDiffData(blnUnMach))
    End Function

    <Fact>
    Public Sub ReadingDropsBlankLinesAndSortsTheRest()
        ' Blank and whitespace-only lines are dropped. " c" keeps its leading space and sorts
        ' first, because a space sorts before letters.
        Dim objTable As DataTable = SortDiff({"b", "", "   ", " c", "a"}, {"a"}).OrgDataTable
        Assert.Equal({" c", "a", "b"}, objTable.Rows.Cast(Of DataRow)().Select(Function(r) r(0).ToString).ToArray())
        Assert.Equal({"|a"}, Diff({"", " "}, {"a"}))
        Dim objSortDiff As New clsSortDiff
        ' A missing file gives an empty table rather than an exception.
        objSortDiff.OrgFileName = Path.Combine(m_strFolder, "missing.txt")
        Assert.Empty(objSortDiff.OrgDataTable.Rows)
    End Sub

    <Fact>
    Public Sub DiffPairsSortedLinesAndExclusionHidesEqualOnes()
        ' The sorted sides are a,c and b,c. Because a < b, "a" stands alone, then "b" stands
        ' alone, then "c" pairs with "c".
        Assert.Equal({"a|", "|b", "c|c"}, Diff({"c", "a"}, {"c", "b"}))
        Assert.Equal({"a|", "|b"}, Diff({"c", "a"}, {"c", "b"}, True))
    End Sub

    <Fact>
    Public Sub DiffKeepsLinesPastTheEndOfTheOtherFile()
        ' The compare side runs out after "a", so the original's "b" and "c" still appear, each
        ' with an empty partner.
        Assert.Equal({"a|a", "b|", "c|"}, Diff({"c", "a", "b"}, {"a"}))
        Assert.Equal({"b|", "c|"}, Diff({"c", "a", "b"}, {"a"}, True))
        Assert.Equal({"a|", "|b", "c|c", "|d", "|e"}, Diff({"a", "c"}, {"b", "c", "d", "e"}))
        f_strCommentWord = {"#"}
        ' Comment lines are removed before pairing, so a compare file holding only comments acts
        ' as empty.
        Assert.Equal({"x|"}, Diff({"x"}, {"#1", "#2"}))
    End Sub

    <Fact>
    Public Sub DiffSkipsCommentLinesOnBothSides()
        f_strCommentWord = {"REM", " #"}
        ' The expectation shows that leading spaces are ignored on both the line and the word: "
        ' REM x" is skipped, and " #" catches "#y".
        Assert.Equal({"a|", "|b"}, Diff({"a", "  REM x", "#y"}, {"b", "REM x", "# z"}))
        Assert.Equal({"apple|apple", "banana|banana"}, Diff({"banana", "apple"}, {"apple", "# note", "banana"}))
        Assert.Empty(Diff({"banana", "apple"}, {"apple", "# note", "banana"}, True))
    End Sub

    <Fact>
    Public Sub DiffSortsInTheOrderItCompares()
        ' Ordering and matching are case-sensitive, with all capitals sorting before lowercase. So
        ' "apple" never pairs with "Apple".
        Assert.Equal({"Apple|", "|Banana", "Cherry|Cherry", "|apple", "banana|"},
                     Diff({"Apple", "banana", "Cherry"}, {"apple", "Banana", "Cherry"}))
    End Sub

    <Fact>
    Public Sub CsvWritesQuotedShiftJisRowsOrReportsFailure()
        Dim objSortDiff As clsSortDiff = SortDiff({"あ", "a"}, {"あ"})
        Dim strCsv As String = Path.Combine(m_strFolder, "out.csv")
        Assert.True(objSortDiff.gfnc_blnPutCSV(strCsv))
        ' Every field is double-quoted, lines end in CRLF, and "a" sorts before "あ".
        Assert.Equal("""a"",""""" & vbCrLf & """あ"",""あ""" & vbCrLf,
                     File.ReadAllText(strCsv, Encoding.GetEncoding("shift_jis")))
        ' A path whose folder does not exist makes the call return False instead of throwing.
        Assert.False(objSortDiff.gfnc_blnPutCSV(Path.Combine(m_strFolder, "missing", "out.csv")))
    End Sub

    <Fact>
    Public Sub CommentDialogRegistersNonBlankBoxesAndCancelKeepsTheList()
        Using objForm As New frmComment
            objForm.Show()
            objForm.txtComment2.Text = "REM"
            ' Only the non-blank boxes are registered, in box order.
            objForm.txtComment4.Text = "X1"
            objForm.cmdEntry.PerformClick()
        End Using
        Assert.Equal({"REM", "X1"}, f_strCommentWord)
        Using objForm As New frmComment
            objForm.Show()
            objForm.txtComment1.Text = "NEW"
            objForm.cmdCancel.PerformClick()
        End Using
        Assert.Equal({"REM", "X1"}, f_strCommentWord)
        Using objForm As New frmComment
            objForm.Show()
            ' Registering with every box empty clears the earlier words, so "REMARK" is no longer
            ' taken as a comment.
            objForm.cmdEntry.PerformClick()
        End Using
        Assert.Equal({"REMARK|REMARK"}, Diff({"REMARK"}, {"REMARK"}))
    End Sub

    <Fact>
    Public Sub CommentBoxTakesCapitalsAndDigitsOnly()
        Using objBox As New cctTextBox With {.WhiteList = "_", .BlackList = "Q", .clrError = Color.Pink}
            Dim objWndProc As MethodInfo = GetType(cctTextBox).GetMethod("WndProc", BindingFlags.Instance Or BindingFlags.NonPublic)
            ' R, E, M and 1 are accepted; "r", blacklisted "Q" and "'" are refused; "_" is
            ' whitelisted and then removed by backspace (8).
            For Each chrKey As Char In "REM1rQ'_" & ChrW(8)
                ' &H102 is WM_CHAR, so WndProc raises KeyPress just as real typing would.
                objWndProc.Invoke(objBox, {Message.Create(objBox.Handle, &H102, New IntPtr(AscW(chrKey)), IntPtr.Zero)})
            Next
            Assert.Equal("REM1", objBox.Text)
            objBox.Text = "rem'"
            ' Setting Text directly bypasses the key filter, and losing focus is what flags the
            ' lowercase text.
            GetType(cctTextBox).GetMethod("OnLostFocus", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(objBox, {EventArgs.Empty})
            Assert.Equal(Color.Pink, objBox.BackColor)
        End Using
    End Sub

    <Fact>
    Public Sub MainWindowStartsExcludingAndKeepsOneOptionChecked()
        Using objForm As New frmSortDiff
            objForm.Show()
            Assert.Equal("Sort Diff", objForm.Text)
            ' Exclusion starts checked, and the two menu items behave like a radio pair.
            Assert.True(objForm.mnuExclusion.Checked)
            objForm.mnuOutput.PerformClick()
            Assert.Equal({False, True}, {objForm.mnuExclusion.Checked, objForm.mnuOutput.Checked})
            objForm.mnuExclusion.PerformClick()
            Assert.Equal({True, False}, {objForm.mnuExclusion.Checked, objForm.mnuOutput.Checked})
        End Using
    End Sub

    <Fact>
    Public Sub GridViewShowsTheDiff()
        Using objForm As New frmSortDiff
            objForm.Show()
            objForm.mnuGridView.PerformClick()
            Assert.Equal(0, objForm.DataGridView1.Rows.Count)
            ' The form's private object is fetched by reflection so the test can point it at its
            ' own files.
            Dim objSortDiff As clsSortDiff = GetType(frmSortDiff).GetField("m_objSortDiff", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(objForm)
            objSortDiff.OrgFileName = WriteFile("org.txt", "a", "c")
            objSortDiff.CmpFileName = WriteFile("cmp.txt", "b", "c")
            objForm.mnuGridView.PerformClick()
            Assert.Equal({"a|", "|b"}, Rows(DirectCast(objForm.DataGridView1.DataSource, DataTable)))
            ' Exclusion is on by default, so only the two unmatched rows are shown.
            Assert.Equal(2, objForm.DataGridView1.Rows.Count)
        End Using
    End Sub
End Class
