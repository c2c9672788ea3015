''' <summary>
''' Provides the menu-driven window for comparing two files: the user picks an original file and a
''' compare file, and each path is shown in a label and handed at once to one shared clsSortDiff
''' object. Viewing in the grid or writing a CSV asks that object for results and passes whether
''' Exclusion is checked. Exclusion and Output act as a two-way choice, so the handlers read only
''' mnuExclusion.
''' </summary>
Public Class frmSortDiff

    Private Const mcst_strProgramName As String = "Sort Diff"

    Private m_strOrgFileName As String
    Private m_strCmpFileName As String
    Private m_strCsvFileName As String
    ''' <summary>
    ''' Every handler uses this one instance, so file names set by earlier clicks persist until
    ''' replaced.
    ''' </summary>
    Private m_objSortDiff As New clsSortDiff

    Private Sub frmSortDiff_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = mcst_strProgramName
        ' Exclusion mode starts selected, so results requested before any mode click use True.
        mnuExclusion.Checked = True
    End Sub

    Private Sub mnuOriginalFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOriginalFile.Click
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            m_strOrgFileName = OpenFileDialog1.FileName
            lblOrgFileName.Text = m_strOrgFileName
            ' If the dialog is cancelled, the previous selection stays in effect.
            m_objSortDiff.OrgFileName = m_strOrgFileName
        End If
    End Sub

    Private Sub mnuCompareFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCompareFile.Click
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            m_strCmpFileName = OpenFileDialog1.FileName
            lblCmpFileName.Text = m_strCmpFileName
            m_objSortDiff.CmpFileName = m_strCmpFileName
        End If
    End Sub

    Private Sub mnuGridView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGridView.Click
        ' Passes True in Exclusion mode and False in Output mode.
        DataGridView1.DataSource = m_objSortDiff.ffnc_objDiffData(mnuExclusion.Checked)
    End Sub

    Private Sub mnuCSVOutput_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCSVOutput.Click
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            m_strCsvFileName = SaveFileDialog1.FileName
            ' Uses the same mode flag as the grid view, so the CSV reflects the mode currently
            ' selected.
            m_objSortDiff.gfnc_blnPutCSV(m_strCsvFileName, mnuExclusion.Checked)
        End If
    End Sub

    Private Sub mnuQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuQuit.Click
        Me.Close()
    End Sub

    Private Sub mnuExclusion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExclusion.Click
        ' Clicking either item clears the other, so exactly one stays checked.
        mnuExclusion.Checked = True
        mnuOutput.Checked = False
    End Sub

    Private Sub mnuOutput_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOutput.Click
        mnuExclusion.Checked = False
        mnuOutput.Checked = True
    End Sub

    Private Sub mnuComment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuComment.Click
        ' Modal, so this form waits until the dialog closes.
        My.Forms.frmComment.ShowDialog()
    End Sub
End Class
