Public Class frmComment

    Private Sub cmdEntry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEntry.Click
        ' Register replaces the old list; with all five boxes blank it stays Nothing, not an empty
        ' array.
        f_strCommentWord = Nothing
        Call msub_setComment(txtComment1.Text)
        Call msub_setComment(txtComment2.Text)
        Call msub_setComment(txtComment3.Text)
        Call msub_setComment(txtComment4.Text)
        Call msub_setComment(txtComment5.Text)
        Me.Close()
    End Sub

    Private Sub msub_setComment(ByVal strComment As String)
        If strComment.Trim.Length > 0 Then
            If f_strCommentWord Is Nothing Then
                ReDim f_strCommentWord(0)
            Else
                ' Grows by one slot, keeping box order; text is stored untrimmed.
                ReDim Preserve f_strCommentWord(f_strCommentWord.Length)
            End If
            f_strCommentWord(f_strCommentWord.Length - 1) = strComment
        End If
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub
End Class
