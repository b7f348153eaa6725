' Filters and checks numeric input in WinForms text boxes. KeyPress and KeyPress2 run from a box's
' KeyPress handler: they let digits through, optionally one dot, one comma and a leading minus,
' and block any other character by setting e.Handled. Accepted edits tint the box DeepSkyBlue when
' ColorChange is set. LimitRange, LimitRange2 and CheckNullZero then check the finished text and
' paint failures red, and TextWhite resets a panel's editable boxes to white. Methods ending in 2
' work on ToolStripTextBox; the others cast their sender to TextBox.
Imports System.Windows.Forms
Imports System.Drawing

Public Class Text_Limit

    ''' <summary>
    ''' Tint for a box whose text was just edited; TextChanged and TextChanged2 apply it.
    ''' </summary>
    Private Change_Color As Color = System.Drawing.Color.DeepSkyBlue
    ''' <summary>
    ''' Tint for a value that LimitRange or LimitRange2 rejected.
    ''' </summary>
    Private Fault_Color As Color = System.Drawing.Color.Red

    ''' <summary>
    ''' Returns True only for Enter, so the caller can validate when the user confirms. Enter falls
    ''' into Case Else and is marked handled, so the box itself never receives it. Minus, Dot and
    ''' ColorChange are off unless passed.
    ''' </summary>
    Public Function KeyPress(ByRef sender As System.Object, ByRef e As System.Windows.Forms.KeyPressEventArgs, Optional ByVal Minus As Boolean = False, Optional ByVal Dot As Boolean = False, Optional ByVal ColorChange As Boolean = False) As Boolean

        Dim Txt As TextBox = sender

        ' Char.IsDigit also accepts non-ASCII decimal digits, such as full-width ones.
        If Char.IsDigit(e.KeyChar) = True Then
            e.Handled = False
            TextChanged(sender, ColorChange)
        Else
            Select Case e.KeyChar

                Case Chr(8)                             'Backspace
                    ' Backspace in an empty box still passes through, because e.Handled keeps its
                    ' default False; the check only skips the tint.
                    If Txt.Text <> "" Then
                        e.Handled = False
                        TextChanged(sender, ColorChange)
                    End If

                Case Chr(46)                             'Dot
                    If Dot = True Then
                        ' InStr is 1-based and returns 0 when the character is absent, so I > 0
                        ' means a dot is already present and the new one is blocked. For example,
                        ' "3.1" gives 2.
                        Dim I As Int32 = InStr(Txt.Text, ".")
                        If I > 0 Then
                            e.Handled = True
                        Else
                            TextChanged(sender, ColorChange)
                            e.Handled = False
                        End If
                    Else
                        e.Handled = True
                    End If

                Case Chr(44)                             'Dot,
                    If Dot = True Then
                        ' The comma has its own InStr count, separate from the dot's, so one of
                        ' each may be typed.
                        Dim I As Int32 = InStr(Txt.Text, ",")
                        If I > 0 Then
                            e.Handled = True
                        Else
                            TextChanged(sender, ColorChange)
                            e.Handled = False
                        End If
                    Else
                        e.Handled = True
                    End If

                Case Chr(45)                            'Minus
                    If Minus = True Then
                        ' The key itself is always swallowed. Instead, "-" is inserted at index 0,
                        ' and only if the text has no minus yet.
                        Dim I As Int32 = InStr(Txt.Text, "-")
                        Dim L As Int32 = Txt.SelectionStart
                        If I > 0 Then
                            e.Handled = True
                            Return False
                        End If
                        ' Replacing Text moves the caret, so it is restored one place to the right
                        ' to account for the inserted sign. For example, "12" with the caret at 1
                        ' becomes "-12" with the caret at 2.
                        Txt.Text = Txt.Text.Insert(0, "-")
                        L = L + 1
                        If L < 0 Then L = 0
                        Txt.SelectionStart = L
                        e.Handled = True
                        TextChanged(sender, ColorChange)
                    Else
                        e.Handled = True
                    End If

                Case Else
                    e.Handled = True

            End Select
        End If

        If e.KeyChar = Chr(13) Then
            Return True
        End If

        Return False
    End Function

    ''' <summary>
    ''' Delete raises KeyDown but no KeyPress character, so this separate handler is needed to apply
    ''' the edit tint. An empty box is left untouched.
    ''' </summary>
    Public Sub Delete_KeyDown(ByRef sender As System.Object, ByRef e As System.Windows.Forms.KeyEventArgs, ByVal ColorChange As Boolean)
        Dim Txt As TextBox = sender
        If e.KeyCode = Keys.Delete Then
            If Txt.Text <> "" Then TextChanged(sender, ColorChange)
        End If
    End Sub

    ''' <summary>
    ''' Does nothing unless ColorChange is set; otherwise it marks the box as edited.
    ''' </summary>
    Public Sub TextChanged(ByRef sender As System.Object, ByVal ColorChange As Boolean)
        If ColorChange = False Then Exit Sub

        Dim Txt As TextBox = sender
        Txt.BackColor = Change_Color

    End Sub

    ''' <summary>
    ''' Bounds are inclusive. Out-of-range text, or text that is not a number ("", "-", "."), gets
    ''' D_Value if SetDefault, else the nearer bound, min for no number; the box turns red and False
    ''' returns. Example: max 100, text "150" gives "100".
    ''' </summary>
    Public Function LimitRange(ByRef sender As System.Object, ByVal min As Single, ByVal max As Single, ByVal D_Value As Single, ByVal SetDefault As Boolean, ByVal ColorChange As Boolean) As Boolean

        Dim Txt As TextBox = sender

        ' OrElse short-circuits, so CDbl is only called once IsNumeric has passed.
        If (Not IsNumeric(Txt.Text)) OrElse (CDbl(Txt.Text) < min) OrElse (CDbl(Txt.Text) > max) Then
            If SetDefault = True Then
                ' The Single is converted to text in the current culture's number format.
                Txt.Text = D_Value
            ElseIf (Not IsNumeric(Txt.Text)) OrElse CDbl(Txt.Text) < min Then
                Txt.Text = min
            ElseIf CDbl(Txt.Text) > max Then
                Txt.Text = max
            End If
            ' The colour changes only on failure, so a value in range leaves the box with whatever
            ' colour it already had.
            If ColorChange = True Then
                Txt.BackColor = Fault_Color
            End If
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Bounds are exclusive: with min 0 and text "0" it returns False and turns red, yet without
    ''' SetDefault the text stays "0", as the clamps test strictly. Text that is not a number takes
    ''' min, as in LimitRange.
    ''' </summary>
    Public Function LimitRange2(ByRef sender As System.Object, ByVal min As Single, ByVal max As Single, ByVal D_Value As Single, ByVal SetDefault As Boolean, ByVal ColorChange As Boolean) As Boolean

        ' This is LimitRange for a ToolStripTextBox, except that the bounds themselves fail.
        Dim Txt As ToolStripTextBox = sender

        ' The same holds at the top: with max 10, "10" fails the >= test but is not > max, so
        ' without SetDefault it stays "10" in red.
        If (Not IsNumeric(Txt.Text)) OrElse (CDbl(Txt.Text) <= min) OrElse (CDbl(Txt.Text) >= max) Then
            If SetDefault = True Then
                Txt.Text = D_Value
            ElseIf (Not IsNumeric(Txt.Text)) OrElse CDbl(Txt.Text) < min Then
                Txt.Text = min
            ElseIf CDbl(Txt.Text) > max Then
                Txt.Text = max
            End If
            If ColorChange = True Then
                Txt.BackColor = Fault_Color
            End If
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Unlike TextChanged, this applies the given colour unconditionally.
    ''' </summary>
    Public Sub Txt_Color(ByRef sender As System.Object, ByVal ColorChange As Color)

        Dim Txt As TextBox = sender
        Txt.BackColor = ColorChange

    End Sub

    ''' <summary>
    ''' Fails only on empty text; whitespace or "0" returns True. The red here matches Fault_Color
    ''' but is set directly.
    ''' </summary>
    Public Function CheckNullZero(ByRef sender As System.Object, Optional ByVal ChkZero As Boolean = False, Optional ByVal ColorChange As Boolean = False) As Boolean

        Dim Txt As TextBox = sender

        If ((Txt.Text = "")) Then
            If ColorChange = True Then
                Txt.BackColor = System.Drawing.Color.Red
            End If
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' Unlike KeyPress, Enter returns True at once without setting e.Handled, so Enter still
    ''' reaches the box. Backspace is also let through when the box is empty. Here all three options
    ''' must be passed.
    ''' </summary>
    Public Function KeyPress2(ByRef sender As System.Object, ByRef e As System.Windows.Forms.KeyPressEventArgs, ByVal Minus As Boolean, ByVal Dot As Boolean, ByVal ColorChange As Boolean) As Boolean

        Dim Txt As ToolStripTextBox = sender

        If Char.IsDigit(e.KeyChar) = True Then
            e.Handled = False
            TextChanged2(sender, ColorChange)
        Else
            Select Case e.KeyChar

                Case Chr(13)
                    Return True

                Case Chr(8)                             'Backspace
                    e.Handled = False
                    TextChanged2(sender, ColorChange)

                Case Chr(46)                             'Dot
                    If Dot = True Then
                        Dim I As Int32 = InStr(Txt.Text, ".")
                        If I > 0 Then
                            e.Handled = True
                        Else
                            TextChanged2(sender, ColorChange)
                            e.Handled = False
                        End If
                    Else
                        e.Handled = True
                    End If

                Case Chr(44)                             'Dot,
                    If Dot = True Then
                        Dim I As Int32 = InStr(Txt.Text, ",")
                        If I > 0 Then
                            e.Handled = True
                        Else
                            TextChanged2(sender, ColorChange)
                            e.Handled = False
                        End If
                    Else
                        e.Handled = True
                    End If

                Case Chr(45)                            'Minus
                    If Minus = True Then
                        Dim I As Int32 = InStr(Txt.Text, "-")
                        Dim L As Int32 = Txt.SelectionStart
                        If I > 0 Then
                            e.Handled = True
                            Return False
                        End If
                        Txt.Text = Txt.Text.Insert(0, "-")
                        L = L + 1
                        If L < 0 Then L = 0
                        Txt.SelectionStart = L
                        e.Handled = True
                        TextChanged2(sender, ColorChange)
                    Else
                        e.Handled = True
                    End If

                Case Else
                    e.Handled = True

            End Select

        End If

        Return False

    End Function

    ''' <summary>
    ''' Unlike Delete_KeyDown, this tints on Delete even when the box is empty.
    ''' </summary>
    Public Sub Delete_KeyDown2(ByRef sender As System.Object, ByRef e As System.Windows.Forms.KeyEventArgs, ByVal ColorChange As Boolean)
        If e.KeyCode = Keys.Delete Then
            TextChanged2(sender, ColorChange)
        End If
    End Sub

    Public Sub TextChanged2(ByRef sender As System.Object, ByVal ColorChange As Boolean)

        If ColorChange = False Then Exit Sub
        Dim Txt As ToolStripTextBox = sender
        Txt.BackColor = Change_Color

    End Sub

    ''' <summary>
    ''' Only the panel's direct children are visited, not controls nested inside other containers.
    ''' Read-only boxes keep their colour.
    ''' </summary>
    Public Sub TextWhite(ByRef Panel As TableLayoutPanel)
        For I As Int32 = 0 To Panel.Controls.Count - 1 Step 1
            If TypeOf (Panel.Controls(I)) Is TextBox Then
                If CType(Panel.Controls(I), TextBox).ReadOnly <> True Then
                    Panel.Controls(I).BackColor = System.Drawing.Color.White
                End If
            End If
        Next
    End Sub

End Class
