Namespace cntFkeyPanel
    ''' <summary>
    ''' Function-key panel: twelve buttons showing F1-F12 (layer 1) or Shift+F1-F12 as 13-24 (layer 2),
    ''' a message line and a progress bar. cntFkey_Down is raised only for an enabled key.
    ''' </summary>
    Public Class cntFkeyPanel
        Inherits UserControl

        ''' <summary>
        ''' The argument is the key number 1 to 24, already adjusted for the Shift layer.
        ''' </summary>
        Public Event cntFkey_Down(ByVal e As Integer)
        ''' <summary>
        ''' The Boolean is True when the pointer is inside the button at that moment; intI is the
        ''' key number 1 to 24.
        ''' </summary>
        Public Event cntFkey_Mouse(ByVal e As Boolean, ByVal intI As Integer)

        ''' <summary>
        ''' These arrays are indexed by key number. Layer 1 shows entries 1 to 12 and layer 2 shows
        ''' entries 13 to 24; entry 0 is only reset.
        ''' </summary>
        Public mcntFPintF_FUNC(24) As Boolean
        Public mcntFPstrL_NAME(24) As String
        Public mcntFPstrB_NAME(24) As String
        Public mcntFPcolBColor(24) As Color
        Public mcntFPcolFColor(24) As Color
        Public mcntFPstrMsg As String = ""
        ''' <summary>0: maximum, 1: value.</summary>
        Public mcntFPintPbar(1) As Integer

        ''' <summary>
        ''' Index 0 is unused; buttons 1 to 12 exist only after mcntFP_Init.
        ''' </summary>
        Private ReadOnly mbtnKey(12) As Button
        Private ReadOnly mlblMsg As New Label With {.Location = New Point(4, 4), .Size = New Size(700, 20)}
        Private ReadOnly mpbrBar As New ProgressBar With {.Location = New Point(710, 4), .Size = New Size(290, 18)}
        ''' <summary>
        ''' The layer currently shown. It turns a button's Tag (1 to 12) into a key number when the
        ''' button is clicked or hovered.
        ''' </summary>
        Private mintLayer As Integer = 1

        Public Sub mcntFP_Init()
            Dim intI As Integer
            ' The controls are created only on the first call, so Init can be called again to
            ' clear the settings without adding the buttons twice. Init does not repaint;
            ' cntsubFP_Disp must follow.
            If mbtnKey(1) Is Nothing Then
                Controls.Add(mlblMsg)
                Controls.Add(mpbrBar)
                For intI = 1 To 12
                    mbtnKey(intI) = New Button With {.Tag = intI, .TabStop = False,
                        .Location = New Point(4 + (intI - 1) * 83 + ((intI - 1) \ 4) * 8, 30), .Size = New Size(80, 60)}
                    AddHandler mbtnKey(intI).Click, AddressOf subButton_Click
                    AddHandler mbtnKey(intI).MouseEnter, AddressOf subButton_Mouse
                    AddHandler mbtnKey(intI).MouseLeave, AddressOf subButton_Mouse
                    Controls.Add(mbtnKey(intI))
                Next
            End If
            For intI = 0 To 24
                mcntFPintF_FUNC(intI) = False
                mcntFPstrL_NAME(intI) = ""
                mcntFPstrB_NAME(intI) = ""
                mcntFPcolBColor(intI) = SystemColors.Control
                mcntFPcolFColor(intI) = SystemColors.ControlText
            Next
            mcntFPstrMsg = ""
            mcntFPintPbar(0) = 0
            mcntFPintPbar(1) = 0
        End Sub

        ''' <summary>1: keys F1-F12, 2: Shift keys, 5: the message, 6: the progress bar.</summary>
        Public Sub cntsubFP_Disp(ByVal intMode As Integer)
            Select Case intMode
                Case 1, 2
                    mintLayer = intMode
                    For intI As Integer = 1 To 12
                        ' The offset picks the half of the arrays to show: layer 2, button 3 shows
                        ' key 15.
                        Dim intKey As Integer = intI + (intMode - 1) * 12
                        ' Before Init there are no buttons, so the update is abandoned, although
                        ' mintLayer has already changed.
                        If mbtnKey(intI) Is Nothing Then Exit Select
                        With mbtnKey(intI)
                            .Text = mcntFPstrL_NAME(intKey) & vbCrLf & mcntFPstrB_NAME(intKey)
                            .BackColor = mcntFPcolBColor(intKey)
                            .ForeColor = mcntFPcolFColor(intKey)
                            .Enabled = mcntFPintF_FUNC(intKey)
                        End With
                    Next
                Case 5
                    mlblMsg.Text = mcntFPstrMsg
                Case 6
                    ' Maximum is set first and clamped at 0, so the value check below uses the new
                    ' limit.
                    mpbrBar.Maximum = Math.Max(mcntFPintPbar(0), 0)
                    ' The value is clamped because the ProgressBar throws when Value lies outside
                    ' 0 to Maximum: maximum 50 with value 80 shows 50.
                    mpbrBar.Value = Math.Min(Math.Max(mcntFPintPbar(1), 0), mpbrBar.Maximum)
            End Select
        End Sub

        Public Sub cntsubFP_Focus(ByVal intKey As Integer)
            ' Key 15 maps to (14 Mod 12) + 1 = 3, the button that carries it on either layer.
            Dim intI As Integer = (intKey - 1) Mod 12 + 1
            If mbtnKey(intI) IsNot Nothing Then mbtnKey(intI).Focus()
        End Sub

        ''' <summary>Raises cntFkey_Down for key intKey (1-24) when it is enabled; F1-F12 with Shift held are 13-24.</summary>
        Public Sub cntFkey_Down_Chk(ByVal intKey As Integer)
            ' Only numbers up to 12 are shifted, so a layer-2 click (13 to 24) is left alone. A
            ' layer-1 click or key press with Shift held becomes 13 to 24: F3 gives 15.
            If intKey <= 12 AndAlso (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then intKey += 12
            ' The range test guards the array index, and a key that is disabled in mcntFPintF_FUNC
            ' raises nothing.
            If intKey >= 1 AndAlso intKey <= 24 AndAlso mcntFPintF_FUNC(intKey) Then
                RaiseEvent cntFkey_Down(intKey)
            End If
        End Sub

        Private Sub subButton_Click(ByVal sender As Object, ByVal e As EventArgs)
            ' The Tag holds 1 to 12; adding the layer offset yields the key number the layer
            ' shows.
            cntFkey_Down_Chk(CInt(CType(sender, Button).Tag) + (mintLayer - 1) * 12)
        End Sub

        Private Sub subButton_Mouse(ByVal sender As Object, ByVal e As EventArgs)
            ' Enter and leave share this handler. The inside test tells them apart: on enter the
            ' pointer is normally inside, on leave normally outside.
            RaiseEvent cntFkey_Mouse(CType(sender, Button).ClientRectangle.Contains(CType(sender, Button).PointToClient(Control.MousePosition)),
                                     CInt(CType(sender, Button).Tag) + (mintLayer - 1) * 12)
        End Sub
    End Class
End Namespace
