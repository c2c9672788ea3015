<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmComment
    Inherits System.Windows.Forms.Form

    'Form はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtComment1 = New ZenvaVex.CustomControl.cctTextBox()
        Me.txtComment2 = New ZenvaVex.CustomControl.cctTextBox()
        Me.txtComment3 = New ZenvaVex.CustomControl.cctTextBox()
        Me.txtComment4 = New ZenvaVex.CustomControl.cctTextBox()
        Me.txtComment5 = New ZenvaVex.CustomControl.cctTextBox()
        Me.cmdEntry = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(17, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(112, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "コメント文字列"
        '
        'txtComment1
        '
        Me.txtComment1.BlackList = ""
        Me.txtComment1.clrError = System.Drawing.Color.Pink
        Me.txtComment1.clrGotFocus = System.Drawing.Color.Yellow
        Me.txtComment1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.txtComment1.FormatString = ""
        Me.txtComment1.Location = New System.Drawing.Point(135, 14)
        Me.txtComment1.MaxDate = New Date(9999, 12, 31, 0, 0, 0, 0)
        Me.txtComment1.MaxFigure = 7
        Me.txtComment1.MaxLength = 10
        Me.txtComment1.MaxTime = New Date(1, 1, 1, 23, 59, 59, 0)
        Me.txtComment1.MaxValue = New Decimal(New Integer() {2147483647, 0, 0, 0})
        Me.txtComment1.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.txtComment1.MinTime = New Date(CType(0, Long))
        Me.txtComment1.MinValue = New Decimal(New Integer() {-2147483648, 0, 0, -2147483648})
        Me.txtComment1.Name = "txtComment1"
        Me.txtComment1.Size = New System.Drawing.Size(74, 20)
        Me.txtComment1.StyleMode = ZenvaVex.CustomControl.cctTextBox.genm_StyleMode.smCapital_Alphabet_and_Number_Only
        Me.txtComment1.TabIndex = 1
        Me.txtComment1.Value = ""
        Me.txtComment1.WhiteList = ""
        '
        'txtComment2
        '
        Me.txtComment2.BlackList = ""
        Me.txtComment2.clrError = System.Drawing.Color.Pink
        Me.txtComment2.clrGotFocus = System.Drawing.Color.Yellow
        Me.txtComment2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.txtComment2.FormatString = ""
        Me.txtComment2.Location = New System.Drawing.Point(135, 40)
        Me.txtComment2.MaxDate = New Date(9999, 12, 31, 0, 0, 0, 0)
        Me.txtComment2.MaxFigure = 7
        Me.txtComment2.MaxLength = 10
        Me.txtComment2.MaxTime = New Date(1, 1, 1, 23, 59, 59, 0)
        Me.txtComment2.MaxValue = New Decimal(New Integer() {2147483647, 0, 0, 0})
        Me.txtComment2.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.txtComment2.MinTime = New Date(CType(0, Long))
        Me.txtComment2.MinValue = New Decimal(New Integer() {-2147483648, 0, 0, -2147483648})
        Me.txtComment2.Name = "txtComment2"
        Me.txtComment2.Size = New System.Drawing.Size(74, 20)
        Me.txtComment2.StyleMode = ZenvaVex.CustomControl.cctTextBox.genm_StyleMode.smCapital_Alphabet_and_Number_Only
        Me.txtComment2.TabIndex = 2
        Me.txtComment2.Value = ""
        Me.txtComment2.WhiteList = ""
        '
        'txtComment3
        '
        Me.txtComment3.BlackList = ""
        Me.txtComment3.clrError = System.Drawing.Color.Pink
        Me.txtComment3.clrGotFocus = System.Drawing.Color.Yellow
        Me.txtComment3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.txtComment3.FormatString = ""
        Me.txtComment3.Location = New System.Drawing.Point(135, 66)
        Me.txtComment3.MaxDate = New Date(9999, 12, 31, 0, 0, 0, 0)
        Me.txtComment3.MaxFigure = 7
        Me.txtComment3.MaxLength = 10
        Me.txtComment3.MaxTime = New Date(1, 1, 1, 23, 59, 59, 0)
        Me.txtComment3.MaxValue = New Decimal(New Integer() {2147483647, 0, 0, 0})
        Me.txtComment3.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.txtComment3.MinTime = New Date(CType(0, Long))
        Me.txtComment3.MinValue = New Decimal(New Integer() {-2147483648, 0, 0, -2147483648})
        Me.txtComment3.Name = "txtComment3"
        Me.txtComment3.Size = New System.Drawing.Size(74, 20)
        Me.txtComment3.StyleMode = ZenvaVex.CustomControl.cctTextBox.genm_StyleMode.smCapital_Alphabet_and_Number_Only
        Me.txtComment3.TabIndex = 3
        Me.txtComment3.Value = ""
        Me.txtComment3.WhiteList = ""
        '
        'txtComment4
        '
        Me.txtComment4.BlackList = ""
        Me.txtComment4.clrError = System.Drawing.Color.Pink
        Me.txtComment4.clrGotFocus = System.Drawing.Color.Yellow
        Me.txtComment4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.txtComment4.FormatString = ""
        Me.txtComment4.Location = New System.Drawing.Point(135, 92)
        Me.txtComment4.MaxDate = New Date(9999, 12, 31, 0, 0, 0, 0)
        Me.txtComment4.MaxFigure = 7
        Me.txtComment4.MaxLength = 10
        Me.txtComment4.MaxTime = New Date(1, 1, 1, 23, 59, 59, 0)
        Me.txtComment4.MaxValue = New Decimal(New Integer() {2147483647, 0, 0, 0})
        Me.txtComment4.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.txtComment4.MinTime = New Date(CType(0, Long))
        Me.txtComment4.MinValue = New Decimal(New Integer() {-2147483648, 0, 0, -2147483648})
        Me.txtComment4.Name = "txtComment4"
        Me.txtComment4.Size = New System.Drawing.Size(74, 20)
        Me.txtComment4.StyleMode = ZenvaVex.CustomControl.cctTextBox.genm_StyleMode.smCapital_Alphabet_and_Number_Only
        Me.txtComment4.TabIndex = 4
        Me.txtComment4.Value = ""
        Me.txtComment4.WhiteList = ""
        '
        'txtComment5
        '
        Me.txtComment5.BlackList = ""
        Me.txtComment5.clrError = System.Drawing.Color.Pink
        Me.txtComment5.clrGotFocus = System.Drawing.Color.Yellow
        Me.txtComment5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.txtComment5.FormatString = ""
        Me.txtComment5.Location = New System.Drawing.Point(135, 118)
        Me.txtComment5.MaxDate = New Date(9999, 12, 31, 0, 0, 0, 0)
        Me.txtComment5.MaxFigure = 7
        Me.txtComment5.MaxLength = 10
        Me.txtComment5.MaxTime = New Date(1, 1, 1, 23, 59, 59, 0)
        Me.txtComment5.MaxValue = New Decimal(New Integer() {2147483647, 0, 0, 0})
        Me.txtComment5.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.txtComment5.MinTime = New Date(CType(0, Long))
        Me.txtComment5.MinValue = New Decimal(New Integer() {-2147483648, 0, 0, -2147483648})
        Me.txtComment5.Name = "txtComment5"
        Me.txtComment5.Size = New System.Drawing.Size(74, 20)
        Me.txtComment5.StyleMode = ZenvaVex.CustomControl.cctTextBox.genm_StyleMode.smCapital_Alphabet_and_Number_Only
        Me.txtComment5.TabIndex = 5
        Me.txtComment5.Value = ""
        Me.txtComment5.WhiteList = ""
        '
        'cmdEntry
        '
        Me.cmdEntry.Location = New System.Drawing.Point(20, 152)
        Me.cmdEntry.Name = "cmdEntry"
        Me.cmdEntry.Size = New System.Drawing.Size(75, 23)
        Me.cmdEntry.TabIndex = 6
        Me.cmdEntry.Text = "登録"
        Me.cmdEntry.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(134, 152)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancel.TabIndex = 7
        Me.cmdCancel.Text = "ｷｬﾝｾﾙ"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'frmComment
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(230, 189)
        Me.ControlBox = False
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdEntry)
        Me.Controls.Add(Me.txtComment5)
        Me.Controls.Add(Me.txtComment4)
        Me.Controls.Add(Me.txtComment3)
        Me.Controls.Add(Me.txtComment2)
        Me.Controls.Add(Me.txtComment1)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Name = "frmComment"
        Me.Text = "コメント文字列指定"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtComment1 As ZenvaVex.CustomControl.cctTextBox
    Friend WithEvents txtComment2 As ZenvaVex.CustomControl.cctTextBox
    Friend WithEvents txtComment3 As ZenvaVex.CustomControl.cctTextBox
    Friend WithEvents txtComment4 As ZenvaVex.CustomControl.cctTextBox
    Friend WithEvents txtComment5 As ZenvaVex.CustomControl.cctTextBox
    Friend WithEvents cmdEntry As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
End Class
