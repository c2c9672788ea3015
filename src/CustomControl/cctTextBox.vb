Namespace CustomControl

    ''' <summary>TextBox that takes only the characters its StyleMode allows and shows its state by colour.</summary>
    Public Class cctTextBox
        Inherits TextBox

        ''' <summary>
        ''' StyleMode is never read by the code shown, so the capitals-and-digits rule in
        ''' mfnc_blnAllowed applies whatever its value.
        ''' </summary>
        Public Enum genm_StyleMode
            smCapital_Alphabet_and_Number_Only
        End Enum

        Public Property StyleMode As genm_StyleMode = genm_StyleMode.smCapital_Alphabet_and_Number_Only
        ''' <summary>
        ''' Both colours default to SystemColors.Window, so until they are set, focus and error look
        ''' the same as the normal background.
        ''' </summary>
        Public Property clrGotFocus As Color = SystemColors.Window
        Public Property clrError As Color = SystemColors.Window
        Public Property BlackList As String = ""
        Public Property WhiteList As String = ""

        ' Used by styles this program does not use.
        Public Property FormatString As String = ""
        Public Property MaxDate As Date
        Public Property MinDate As Date
        Public Property MaxTime As Date
        Public Property MinTime As Date
        Public Property MaxValue As Decimal
        Public Property MinValue As Decimal
        Public Property MaxFigure As Integer

        Public Property Value() As String
            Get
                Return Me.Text
            End Get
            Set(value As String)
                Me.Text = value
            End Set
        End Property

        ''' <summary>
        ''' BlackList is checked first and overrides everything, so a listed "A" or "5" is refused.
        ''' Beyond the list, only ASCII A–Z and 0–9 pass, plus anything in WhiteList; lowercase "r"
        ''' is refused unless whitelisted.
        ''' </summary>
        Private Function mfnc_blnAllowed(ByVal chrData As Char) As Boolean
            If BlackList.IndexOf(chrData) >= 0 Then
                Return False
            End If
            Return (chrData >= "A"c AndAlso chrData <= "Z"c) OrElse
                   (chrData >= "0"c AndAlso chrData <= "9"c) OrElse
                   WhiteList.IndexOf(chrData) >= 0
        End Function

        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            ' Control characters such as backspace skip the check so editing keys keep working;
            ' Handled = True stops the character from being inserted.
            If Not Char.IsControl(e.KeyChar) AndAlso Not mfnc_blnAllowed(e.KeyChar) Then
                e.Handled = True
            End If
            MyBase.OnKeyPress(e)
        End Sub

        Protected Overrides Sub OnGotFocus(ByVal e As EventArgs)
            Me.BackColor = clrGotFocus
            MyBase.OnGotFocus(e)
        End Sub

        Protected Overrides Sub OnLostFocus(ByVal e As EventArgs)
            ' The colour is reset first so an earlier error clears once the text is fixed. The
            ' whole Text is rescanned because pasted or code-set text never passed through
            ' OnKeyPress. Empty text keeps the default colour.
            Me.ResetBackColor()
            For Each chrData As Char In Me.Text
                If Not mfnc_blnAllowed(chrData) Then
                    Me.BackColor = clrError
                End If
            Next
            MyBase.OnLostFocus(e)
        End Sub
    End Class
End Namespace
