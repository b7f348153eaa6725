''' <summary>
''' Shows a BindingList of MotorData2 records in a grid and lets the user save it to a file, append
''' records from a tab-separated text file, and paste clipboard text into the grid. The constructor
''' stores a reference to the caller's list, so grid edits, imports and pastes all change that same
''' list. Load binds the grid to the list. The Save and Import buttons only open dialogs, and the
''' actual work runs in the dialogs' FileOk handlers. A paste parses the clipboard with
''' ClipboardValues, finds the top-left selected cell with GetStartingCell, and then writes values
''' into cells, trimmed to the grid's edges.
''' </summary>
Public Class DataBaseManager
    Private MD_Table As ComponentModel.BindingList(Of MotorData.MotorData2)
    Public Sub New(ByRef MT As ComponentModel.BindingList(Of MotorData.MotorData2))

        ' 此為設計工具所需的呼叫。
        InitializeComponent()

        ' 在 InitializeComponent() 後加入任何初始設定。
        MD_Table = MT
    End Sub

    Private Sub DataBaseManager_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '設 DB 為預設路徑
        svd_savePath.InitialDirectory = Environment.CurrentDirectory
        ofd_import.InitialDirectory = Environment.CurrentDirectory
        Set_DG(DG_Motor, MD_Table)
    End Sub
    Private Sub Set_DG(ByRef DG As DataGridView, s As ComponentModel.BindingList(Of MotorData.MotorData2))
        '清除和資料綁定
        DG.DataSource = Nothing
        DG.DataSource = s
        ' Set once the columns are bound: Mono's grid fails sizing columns to their cells while it binds.
        DG.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
        DG.DataBindings.DefaultDataSourceUpdateMode = DataSourceUpdateMode.OnValidation
        '強制設定顏色
        For i = 0 To DG.ColumnCount - 1
            ' Columns with odd indexes are white and even ones light gray, so column 0 is gray,
            ' column 1 white, column 2 gray, and so on.
            If (i Mod 2) = 1 Then
                DG.Columns(i).DefaultCellStyle.BackColor = Color.White
            Else
                DG.Columns(i).DefaultCellStyle.BackColor = Color.LightGray
            End If

        Next
        '非常重要部分，可更新datagird
        DG.Refresh()
    End Sub

    Private Sub DataBaseManager_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Me.Visible = False
        ' Cancelling the close keeps the form instance and its bound grid alive, so the form is
        ' only hidden and can be shown again with the same list.
        e.Cancel = True
    End Sub

    Private Sub Save_Click(sender As Object, e As EventArgs) Handles Button2.Click
        svd_savePath.ShowDialog()
    End Sub
    Private Sub svd_savePath_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles svd_savePath.FileOk
        Dim dialog As SaveFileDialog = DirectCast(sender, SaveFileDialog)
        Dim FilePath As String = dialog.FileName
        ' FileOk fires only after a file is chosen, so the error branch runs only when the dialog
        ' reports an empty name.
        If FilePath <> "" Then
            main.MD.SaveMD_ToFile(FilePath, MD_Table)
        Else
            MessageBox.Show("Save Fail: Error Path")
        End If

    End Sub


    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ofd_import.ShowDialog()
    End Sub

    Private Sub ofd_import_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ofd_import.FileOk
        Dim dialog As OpenFileDialog = DirectCast(sender, OpenFileDialog)
        Dim FilePath As String = dialog.FileName
        If FilePath <> "" Then
            Dim Extension As String = IO.Path.GetExtension(FilePath)
            ' Only .txt files are read, with the extension matched case-insensitively; any other
            ' extension is ignored without a message.
            If Extension.ToUpper = ".TXT" Then
                Try
                    Dim inAddList As List(Of MotorData.MotorData2) = Get_MotorData_FormFile(FilePath)
                    ' Each record is added to the bound list, so the grid shows it without
                    ' rebinding; existing rows stay, and duplicates are not checked.
                    CombineList(MD_Table, inAddList)
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End If
        Else
            MessageBox.Show("Save Fail: Error Path")
        End If
    End Sub
    Private Function Get_MotorData_FormFile(Path As String) As List(Of MotorData.MotorData2)
        Using MStream As New IO.StreamReader(Path)
            Dim TempRecord As String
            Dim TempList As New List(Of MotorData.MotorData2)
            Dim MDS2 As MotorData.MotorData2
            Do While MStream.Peek > 0
                TempRecord = MStream.ReadLine()
                Dim s() As String = TempRecord.Split(vbTab)
                ' A line that does not split into exactly 18 tab-separated fields, such as a
                ' header, a blank line or a short row, is skipped without an error; a line with 17
                ' tabs gives 18 fields and is read.
                If s.Count = 18 Then
                    MDS2 = New MotorData.MotorData2
                    With MDS2
                        .MType = s(0)
                        .Name = s(1)
                        .WType = s(2)
                        ' CType throws if a field is not a number; the caller shows the message,
                        ' so one bad field stops the whole import and nothing is added.
                        .ContForce = CType(s(3), Single)
                        .PeakForce = CType(s(4), Single)
                        .MotorL = CType(s(5), Single)
                        .MotorWight = CType(s(6), Single)
                        .MagneticWight = CType(s(7), Single)
                        .PolePitch = CType(s(8), Single)
                        .ThermalResistant = CType(s(9), Single)
                        .AttractionForce = CType(s(10), Single)
                        .ConCur = CType(s(11), Single)
                        .PeakCur = CType(s(12), Single)
                        .BEMF = CType(s(13), Single)
                        .Resistant = CType(s(14), Single)
                        .Induct = CType(s(15), Single)
                        .PeakCurrentInLinearRange = CType(s(16), Single)
                        .F_Constant_Ratio = CType(s(17), Single)
                    End With
                    TempList.Add(MDS2)
                End If


            Loop
            Return TempList
        End Using
    End Function

    Private Sub CombineList(ByRef OrgList As ComponentModel.BindingList(Of MotorData.MotorData2), AddList As List(Of MotorData.MotorData2))
        For Each item As MotorData.MotorData2 In AddList
            OrgList.Add(item)
        Next
    End Sub
    Private Sub DG_Motor_PreviewKeyDown(sender As Object, e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles DG_Motor.PreviewKeyDown
        Dim dataGridView As DataGridView = DirectCast(sender, DataGridView)

        ' Modifiers must equal Control exactly, so Ctrl+Shift+V does not trigger a paste.
        If e.Modifiers = Keys.Control AndAlso e.KeyCode = Keys.V Then
            If Not IsNothing(dataGridView.CurrentCell) Then
                Try
                    PasteClipboardValue(sender)
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                    Return
                End Try
            End If
        End If
    End Sub
    Private Sub PasteClipboardValue(ByVal DG As DataGridView)
        If DG.SelectedCells.Count = 0 Then
            MessageBox.Show("No Cell selected", "Paste")
            Return
        End If

        Dim MaxRows As Integer = DG.RowCount - 1
        Dim MaxColumns As Integer = DG.ColumnCount - 1

        Dim r As Integer

        Dim c As Integer

        Dim startCell As DataGridViewCell = GetStartingCell(DG)

        Dim iRow As Integer = startCell.RowIndex

        Dim iCol As Integer = startCell.ColumnIndex

        Dim ClipValues As Dictionary(Of Int32, Dictionary(Of Int32, String)) = ClipboardValues(Clipboard.GetText)

        Dim RowsInClipboard As Integer = ClipValues.Count

        ' A last row that is empty is the remnant of a trailing line break, so it is not counted
        ' as a row to paste.
        If ClipValues.Last.Value.Count = 1 AndAlso ClipValues.Last.Value(0) = "" Then

            RowsInClipboard -= 1

        End If

        Dim colInclipboard As Integer = 0

        If RowsInClipboard > 0 Then

            ' The column count comes from the first clipboard row; if a later row has fewer
            ' fields, its lookup throws and the catch below ends the paste.
            colInclipboard = ClipValues.First.Value.Count

        End If

        ' Example: start at row 3, column 2, with 4 clipboard rows of 3 fields on a grid whose
        ' MaxRows is 4; r = 3+4-1 = 6 is clipped to 4 and c = 2+3-1 = 4, so rows 3–4 and columns
        ' 2–4 are filled and the extra clipboard rows are dropped.
        r = iRow + RowsInClipboard - 1

        If r > MaxRows Then r = MaxRows

        c = iCol + colInclipboard - 1

        If c > MaxColumns Then c = MaxColumns

        'for alert the format not satisfied of string
        Dim WrongDataFormat As String = ""
        For rClipBoard As Integer = 0 To r - iRow

            For cClipBoard As Integer = 0 To c - iCol

                Dim rCell As Integer = iRow + rClipBoard

                Dim cCell As Integer = iCol + cClipBoard

                Dim dgvCell As DataGridViewCell = DG(cCell, rCell)

                Try
                    Dim MSG As String = ClipValues(rClipBoard)(cClipBoard)
                    ' String columns take the text as it is; any other type requires IsNumeric
                    ' before Convert.ChangeType, and text that is not numeric leaves the cell
                    ' unchanged and is added to the report shown at the end.
                    Select Case dgvCell.OwningColumn.ValueType
                        Case GetType(String)
                            dgvCell.Value = MSG
                        Case Else
                            If IsNumeric(MSG) Then
                                dgvCell.Value = Convert.ChangeType(MSG, dgvCell.OwningColumn.ValueType)
                            Else
                                WrongDataFormat += "ErrorData : " & MSG & " " & vbNewLine

                            End If


                    End Select

                Catch ex As Exception

                    ' Any exception stops the paste at that cell, but cells already written keep
                    ' their new values.
                    MessageBox.Show("輸入的資料格式不符合")
                    Return
                End Try

            Next

        Next
        'prompt messsage if copy includ error data
        If WrongDataFormat IsNot "" Then
            MessageBox.Show("輸入的資料格式不符合" & vbNewLine & WrongDataFormat)
        End If

    End Sub

    Private Function GetStartingCell(ByVal dgView As DataGridView) As DataGridViewCell

        If dgView.SelectedCells.Count = 0 Then

            Return Nothing

        End If

        ' The search starts at the last row and column and keeps the smallest index of each, taken
        ' separately; with cells selected at (row 1, col 5) and (row 4, col 2) it returns row 1,
        ' col 2, even if that cell is not itself selected.
        Dim rowIndex As Integer = dgView.Rows.Count - 1

        Dim colIndex As Integer = dgView.Columns.Count - 1

        For Each dgvCell As DataGridViewCell In dgView.SelectedCells

            If dgvCell.RowIndex < rowIndex Then

                rowIndex = dgvCell.RowIndex

            End If

            If dgvCell.ColumnIndex < colIndex Then

                colIndex = dgvCell.ColumnIndex

            End If

        Next

        Return dgView(colIndex, rowIndex)

    End Function

    Private Function ClipboardValues(ByVal clipboardvalue As String) As Dictionary(Of Int32, Dictionary(Of Int32, String))

        ' With vbCrLf listed first, a CRLF is consumed as one break rather than leaving a stray
        ' CR; "a\tb\r\nc\td\r\n" gives three lines, and the last is empty, which is why the caller
        ' drops a trailing empty row.
        Dim copyLines As String() = clipboardvalue.Split({vbCrLf, vbLf}, StringSplitOptions.None)

        Dim copyRows As New Dictionary(Of Int32, Dictionary(Of Int32, String))

        For i As Integer = 0 To copyLines.Length - 1

            ' Row keys are 0-based line indexes and column keys 0-based field indexes, so
            ' ClipValues(r)(c) matches the offset from the starting cell.
            copyRows(i) = New Dictionary(Of Int32, String)

            Dim copyCols As String() = copyLines(i).Split(ControlChars.Tab)

            If copyCols.Length = 0 Then

                copyRows(i)(0) = String.Empty

            Else

                For j As Integer = 0 To copyCols.Length - 1

                    copyRows(i)(j) = copyCols(j)

                Next

            End If

        Next

        Return copyRows

    End Function

End Class
