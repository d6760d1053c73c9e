Namespace NnsTextBox
    ''' <summary>
    ''' TextBox with the input rules the designer sets: numeric modes take digits only (a sign when
    ''' Nnsﾏｲﾅｽ, a point when NnsDecimal &gt; 0), NnsMaxByte caps the Shift_JIS byte length, NnsSelAll
    ''' selects all on entry and NnsNextFocus moves on with Enter.
    ''' </summary>
    Public Class NnsTextBox
        Inherits TextBox

        Public Enum CHAR_MODE
            半角のみ
            FullByteOnly
            Num
            [CHAR]
        End Enum

        Public Enum USE_MODE
            全角
            数値
            [INTEGER]
            NumOnly
            FREE
        End Enum

        Public Property NnsCharMode As CHAR_MODE
        Public Property NnsMode As USE_MODE
        Public Property NnsDecimal As Short
        Public Property NnsDefault As String = ""
        Public Property NnsErrValue As Boolean
        Public Property NnsExitCheck As Boolean
        Public Property NnsFormat As String = ""
        Public Property NnsMaxByte As Short
        Public Property NnsMaxValue As Decimal
        Public Property NnsMinValue As Decimal
        Public Property NnsMsg As String = ""
        Public Property NnsNextFocus As Boolean
        Public Property NnsOnlyChar As String = ""
        Public Property NnsSelAll As Boolean
        Public Property Nnsﾏｲﾅｽ As Boolean

        ''' <summary>
        ''' True when either the character mode or the use mode is numeric. It decides whether
        ''' OnKeyPress applies the digit filter.
        ''' </summary>
        Private ReadOnly Property mblnNumeric As Boolean
            Get
                Return NnsCharMode = CHAR_MODE.Num OrElse NnsMode = USE_MODE.数値 OrElse NnsMode = USE_MODE.INTEGER OrElse NnsMode = USE_MODE.NumOnly
            End Get
        End Property

        Protected Overrides Sub OnEnter(ByVal e As EventArgs)
            MyBase.OnEnter(e)
            If NnsSelAll Then SelectAll()
        End Sub

        ''' <summary>
        ''' Enter moves the focus to the next tab-stop control in the parent, wrapping round at the
        ''' end. SuppressKeyPress keeps the Enter from reaching KeyPress and the box.
        ''' </summary>
        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If NnsNextFocus AndAlso e.KeyCode = Keys.Enter Then
                e.SuppressKeyPress = True
                Parent.SelectNextControl(Me, True, True, True, True)
            End If
        End Sub

        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            ' Control characters such as Backspace always pass, so neither the digit rule nor the
            ' byte cap blocks deleting.
            If Char.IsControl(e.KeyChar) Then Exit Sub
            ' Numeric boxes refuse anything other than digits, '-' when Nnsﾏｲﾅｽ is set and '.'
            ' when NnsDecimal > 0. Where a sign or point stands, and how many there are, is not
            ' checked here.
            If mblnNumeric AndAlso Not (Char.IsDigit(e.KeyChar) OrElse (Nnsﾏｲﾅｽ AndAlso e.KeyChar = "-"c) OrElse (NnsDecimal > 0 AndAlso e.KeyChar = "."c)) Then
                e.Handled = True
            ElseIf NnsMaxByte > 0 Then
                ' Builds the text as it would read after the key replaces the selection. With
                ' NnsMaxByte 4 and "ab" shown, a full-width character (2 bytes in Shift_JIS) makes
                ' 4 bytes and is allowed. A second one would make 6 and is refused.
                Dim strNew As String = Text.Remove(SelectionStart, SelectionLength).Insert(SelectionStart, e.KeyChar)
                If System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(strNew) > NnsMaxByte Then e.Handled = True
            End If
        End Sub
    End Class
End Namespace
