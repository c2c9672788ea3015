' Compares two text files line by line after sorting them, and reports which lines appear in both
' files and which appear in only one. Setting OrgFileName or CmpFileName reads that file as
' Shift_JIS, drops blank lines, sorts the rest ordinally and stores them in a one-column table.
' ffnc_objDiffData then walks both sorted tables once in step, skipping lines that start with a
' comment word, and builds pairs of original and compare lines. gfnc_blnPutCSV writes those pairs
' as a two-field CSV file. Both file names should be set before the diff is built; comment words
' are applied only when the diff runs.
Imports System.IO
Imports System.Text

Public Class clsSortDiff
    Private m_strOrgFileName As String
    Private m_strCmpFileName As String
    ''' <summary>
    ''' These tables start empty, so a diff built before the file names are set just has rows for
    ''' whichever file was loaded.
    ''' </summary>
    Private m_objOrgDataTable As New DataTable
    Private m_objCmpDataTable As New DataTable


    '' <summary>比較データ書き込み関数</summary>
    '' <param name="strFileName">比較データ出力ファイル名</param>
    '' <param name="blnUnMach">True：不一致。False：一致＆不一致</param>
    Public Function gfnc_blnPutCSV(ByVal strFileName As String, Optional ByVal blnUnMach As Boolean = False) As Boolean
        ' Any exception while building the diff or writing the file is swallowed, so False is the
        ' only sign of failure.
        Dim blnRetValue As Boolean = False
        Dim intCount As Integer
        Dim strInputData As String = ""
        Dim objDiffDataTable As DataTable
        Dim sWriter As StreamWriter = Nothing

        Try
            objDiffDataTable = Me.ffnc_objDiffData(blnUnMach)
            '書込文字編集
            For intCount = 0 To objDiffDataTable.Rows.Count - 1
                ' Each pair becomes one CRLF-terminated line with both fields quoted; the side a
                ' line is missing from is written as "", e.g. ("abc","") gives "abc","".
                strInputData += ControlChars.Quote &
                                objDiffDataTable.Rows(intCount).Item(0) &
                                ControlChars.Quote &
                                "," &
                                ControlChars.Quote &
                                objDiffDataTable.Rows(intCount).Item(1) &
                                ControlChars.Quote &
                                ControlChars.CrLf
            Next
            '書込
            Try
                ' Passing False as the second argument overwrites any existing file instead of
                ' appending to it.
                sWriter = New StreamWriter(strFileName, False,
                                           Encoding.GetEncoding("shift_jis"))
                sWriter.Write(strInputData)
                blnRetValue = True
            Catch exp As Exception
            Finally
                ' Closing in Finally releases the file handle even when Write throws.
                If sWriter IsNot Nothing Then sWriter.Close()
            End Try
        Catch exp As Exception
        End Try
        Return blnRetValue
    End Function

    Public Function ffnc_objDiffData(Optional ByVal blnUnMach As Boolean = False) As DataTable
        Dim objDiffDataTable As New DataTable
        Dim intOrgCount As Integer = 0
        Dim intCmpCount As Integer = 0
        Dim intCount As Integer
        Dim objOrgDataColumn As DataColumn
        Dim objCmpDataColumn As DataColumn
        Dim objDataRow As DataRow = Nothing
        Dim blnSelect As Boolean = False
        objOrgDataColumn = New DataColumn("OrgData")
        objCmpDataColumn = New DataColumn("CmpData")
        'データテーブル項目設定
        objDiffDataTable.Columns.Add(objOrgDataColumn)
        objDiffDataTable.Columns.Add(objCmpDataColumn)
        ' This is a merge over two sorted lists. intCmpCount is the index of the first compare row
        ' not yet used.
        For intOrgCount = 0 To m_objOrgDataTable.Rows.Count - 1
            ' Comment lines in the original are skipped entirely and produce no output row.
            blnSelect = mfnc_blnComment(m_objOrgDataTable.Rows(intOrgCount).Item(0).ToString)
            If blnSelect Then
            Else
                objDataRow = objDiffDataTable.NewRow()
                For intCount = intCmpCount To m_objCmpDataTable.Rows.Count - 1
                    blnSelect = mfnc_blnComment(m_objCmpDataTable.Rows(intCount).Item(0).ToString)
                    ' Compare-side comment lines are skipped; a used compare line moves
                    ' intCmpCount past them.
                    If blnSelect Then
                    Else
                        Select Case m_objOrgDataTable.Rows(intOrgCount).Item(0).ToString
                            ' When the original line sorts first, it exists only in the original.
                            ' intCmpCount is left unchanged, so the same compare line is tested
                            ' again against the next original line.
                            Case Is < m_objCmpDataTable.Rows(intCount).Item(0).ToString
                                objDataRow(0) = m_objOrgDataTable.Rows(intOrgCount).Item(0).ToString
                                objDataRow(1) = ""
                                objDiffDataTable.Rows.Add(objDataRow)
                                Exit For
                            Case Is = m_objCmpDataTable.Rows(intCount).Item(0).ToString
                                ' When only mismatches are wanted, an equal pair is consumed but
                                ' not output.
                                If blnUnMach Then
                                Else
                                    objDataRow(0) = m_objOrgDataTable.Rows(intOrgCount).Item(0).ToString
                                    objDataRow(1) = m_objCmpDataTable.Rows(intCount).Item(0).ToString
                                    objDiffDataTable.Rows.Add(objDataRow)
                                End If
                                intCmpCount = intCount + 1
                                Exit For
                            Case Is > m_objCmpDataTable.Rows(intCount).Item(0).ToString
                                objDataRow(0) = ""
                                objDataRow(1) = m_objCmpDataTable.Rows(intCount).Item(0).ToString
                                objDiffDataTable.Rows.Add(objDataRow)
                                ' Stepping intOrgCount back cancels the outer Next, so the same
                                ' original line is retried against the following compare line. For
                                ' example, with org {b} and cmp {a,b}, the first pass gives
                                ' ("","a"), and the retry gives ("b","b").
                                intOrgCount = intOrgCount - 1
                                intCmpCount = intCount + 1
                                Exit For
                        End Select
                    End If
                Next
                ' No compare line is left to test, so the original line is only in the original.
                If intCount = m_objCmpDataTable.Rows.Count Then
                    ' After a finished or skipped For loop, intCount equals the row count. This
                    ' also happens when every remaining compare line is a comment.
                    objDataRow(0) = m_objOrgDataTable.Rows(intOrgCount).Item(0).ToString
                    objDataRow(1) = ""
                    objDiffDataTable.Rows.Add(objDataRow)
                End If
            End If
        Next
        ' Compare lines left after the last original line are only in the compare file.
        For intCount = intCmpCount To m_objCmpDataTable.Rows.Count - 1
            ' Trailing compare comment lines are skipped here as well.
            If Not mfnc_blnComment(m_objCmpDataTable.Rows(intCount).Item(0).ToString) Then
                objDataRow = objDiffDataTable.NewRow()
                objDataRow(0) = ""
                objDataRow(1) = m_objCmpDataTable.Rows(intCount).Item(0).ToString
                objDiffDataTable.Rows.Add(objDataRow)
            End If
        Next
        Return objDiffDataTable
    End Function

    ''' <summary>
    ''' Returns True if the trimmed line starts with any trimmed comment word. For example, the word
    ''' "'" matches the line "  ' note". A word that is empty after trimming matches every line,
    ''' because Mid(...,1,0) returns "".
    ''' </summary>
    Private Function mfnc_blnComment(ByVal strData As String) As Boolean
        Dim intCmtCount As Integer
        Dim blnComment As Boolean = False
        'コメント判定
        If f_strCommentWord IsNot Nothing Then
            ' An empty array gives no pass, and then no line counts as a comment.
            For intCmtCount = 0 To f_strCommentWord.Length - 1
                If Mid(strData.Trim, 1, f_strCommentWord(intCmtCount).Trim().Length) = f_strCommentWord(intCmtCount).Trim Then
                    blnComment = True
                End If
            Next
        End If
        Return blnComment
    End Function

    Private Function mfnc_objSortedDataTable(ByVal strFileName As String) As DataTable
        Dim intCount As Integer
        Dim objSortedDataTable As New DataTable
        Dim objDataColumn As DataColumn
        Dim strFileData() As String
        objDataColumn = New DataColumn("DataLine")
        Dim objDataRow As DataRow = Nothing
        'データ取得
        With objSortedDataTable
            .Columns.Add(objDataColumn)
            strFileData = mfnc_strFileData(strFileName)
            'ソート実施 (ordinal, the order ffnc_objDiffData compares in)
            Array.Sort(strFileData, StringComparer.Ordinal)
            ' Duplicate lines are kept as separate rows, so the merge pairs duplicates one-to-one
            ' and reports any surplus as one-sided.
            For intCount = 0 To strFileData.Length - 1
                objDataRow = .NewRow
                objDataRow(0) = strFileData(intCount)
                .Rows.Add(objDataRow)
            Next
        End With
        Return objSortedDataTable
    End Function

    ''' <summary>
    ''' Whitespace-only lines are dropped, but kept lines are stored untrimmed, so leading spaces
    ''' still affect the sort order and equality. If reading fails, the lines read so far are
    ''' returned, or an empty array, and no exception is raised.
    ''' </summary>
    Private Function mfnc_strFileData(ByVal strFileName As String) As String()
        Dim intCount As Integer
        Dim sReader As StreamReader
        Dim strFileData() As String = New String() {}
        Dim strData As String = ""
        intCount = 0
        sReader = Nothing
        Try
            sReader = New StreamReader(strFileName,
                                       Encoding.GetEncoding("shift_jis"))
            Do While sReader.Peek > -1
                strData = sReader.ReadLine
                If strData.Trim.Length > 0 Then
                    ' The array grows by one element for each kept line.
                    ReDim Preserve strFileData(intCount)
                    strFileData(intCount) = strData
                    intCount += 1
                End If
            Loop
        Catch exp As Exception
        Finally
            If sReader IsNot Nothing Then sReader.Close()
        End Try
        Return strFileData
    End Function

    Public WriteOnly Property CommentWord() As String()
        Set(value As String())
            ' These words are only read when ffnc_objDiffData runs, so they can be set before or
            ' after the file names.
            f_strCommentWord = value
        End Set
    End Property

    Public ReadOnly Property OrgDataTable() As DataTable
        Get
            ' Callers get the same table object the diff reads, so changing its rows changes the
            ' next diff.
            Return m_objOrgDataTable
        End Get
    End Property

    Public ReadOnly Property CmpDataTable() As DataTable
        Get
            Return m_objCmpDataTable
        End Get
    End Property

    Public WriteOnly Property OrgFileName() As String
        Set(value As String)
            m_strOrgFileName = value.Trim
            ' Setting the name loads and sorts the file right away; setting it again replaces the
            ' whole table.
            m_objOrgDataTable = mfnc_objSortedDataTable(value.Trim)
        End Set
    End Property

    Public WriteOnly Property CmpFileName() As String
        Set(value As String)
            m_strCmpFileName = value.Trim
            ' Replaces the compare table in the same way, so any earlier diff result no longer
            ' matches the loaded data.
            m_objCmpDataTable = mfnc_objSortedDataTable(value.Trim)
        End Set
    End Property
End Class
