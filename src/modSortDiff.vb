Module modSortDiff
    ' Comment words registered in frmComment; Nothing when none.
    Public f_strCommentWord() As String
End Module
