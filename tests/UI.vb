Imports System.Reflection
Imports MotoSizing

''' <summary>
''' Drives the program's windows as a user does: main opens them, text goes into the boxes and Enter
''' is pressed; a modal dialog is answered once it is open.
''' </summary>
Friend Module UI
    Private ReadOnly Flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance

    Function StartMain() As main
        Dim m = MotoSizing.My.MyProject.Forms.main
        m.Show()
        Return m
    End Function

    Function OpenLM() As LM_Size
        Dim m = StartMain()
        m.Button1.PerformClick()
        Return m.LM_SizeForm
    End Function

    Function OpenDD() As DD_Size
        Dim m = StartMain()
        m.Button2.PerformClick()
        Return m.DD_SizeForm
    End Function

    ''' <summary>Puts each text into its box, then presses Enter in the last box.</summary>
    Sub Enter(ParamArray boxAndText() As Object)
        For i = 0 To boxAndText.Length - 1 Step 2
            DirectCast(boxAndText(i), TextBox).Text = boxAndText(i + 1)
        Next
        Press(boxAndText(boxAndText.Length - 2), ChrW(13))
    End Sub

    Sub Press(box As Control, key As Char)
        GetType(Control).GetMethod("OnKeyPress", Flags).Invoke(box, {New KeyPressEventArgs(key)})
    End Sub

    Sub PreviewKeyDown(target As Control, keys As Keys)
        GetType(Control).GetMethod("OnPreviewKeyDown", Flags).Invoke(target, {New PreviewKeyDownEventArgs(keys)})
    End Sub

    Function Boxes(ParamArray list() As TextBox) As String()
        Return list.Select(Function(b) b.Text).ToArray
    End Function

    Function Cell(dg As DataGridView, row As Integer, column As Integer) As String
        Return CStr(dg.Rows(row).Cells(column).Value)
    End Function

    ''' <summary>Runs the answer once the next modal window is open, inside its message loop.</summary>
    Sub WhenDialogOpens(answer As Action(Of Form))
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               Dim f = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Modal AndAlso x.Visible)
                               If f Is Nothing Then Return
                               t.Stop()
                               answer(f)
                           End Sub
        t.Start()
    End Sub

    ''' <summary>Types the path into an open or save dialog and presses its Open or Save button.</summary>
    Sub AnswerFileDialog(dialog As Form, file As String)
        Dim controls = AllControls(dialog)
        controls.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = file
        controls.OfType(Of Button).First(Function(b) b.Text = "Save" OrElse b.Text = "Open").PerformClick()
    End Sub

    Function MessageText(box As Form) As String
        Return GetType(Form).Assembly.GetType("System.Windows.Forms.MessageBox+MessageBoxForm").GetField("msgbox_text", Flags).GetValue(box)
    End Function

    Function Shows(picture As Bitmap, colour As Color) As Boolean
        For x = 0 To picture.Width - 1 Step 3
            For y = 0 To picture.Height - 1 Step 3
                If picture.GetPixel(x, y).ToArgb = colour.ToArgb Then Return True
            Next
        Next
        Return False
    End Function

    Function AllControls(parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(AllControls(c)))
    End Function
End Module
