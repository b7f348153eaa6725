Imports System.ComponentModel
Imports System.IO
Imports System.Reflection
Imports MotoSizing

''' <summary>The database manager main hands to both sizing windows, opened directly.</summary>
Public Class DataBaseTests
    Private m As main
    ''' <summary>
    ''' db is main's own manager, so grid edits reach the MotorTable2 that both sizing windows read.
    ''' </summary>
    Private db As DataBaseManager

    <SetUp> Public Sub Open_manager()
        m = StartMain()
        db = m.DB_Manager
        db.Show()
    End Sub

    <TearDown> Public Sub Close_manager()
        db.Close()
    End Sub

    Private Function Column(name As String) As Integer
        Return db.DG_Motor.Columns(name).Index
    End Function

    <Test> Public Sub J19_the_grid_shows_the_catalogue_and_an_edit_reaches_the_sizing_windows()
        ' The grid's blank new row is left out of the count. The row indices below rely on the
        ' grid listing MotorTable2 in the same order.
        Assert.That(db.DG_Motor.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Count, [Is].EqualTo(m.MD.MotorTable2.Count))
        Dim row = m.MD.MotorTable2.IndexOf(m.MD.MotorTable2.First(Function(r) r.Name = "PM2" AndAlso r.WType = "W1"))
        ' The 55 written into the grid reaches a freshly opened LM_Size in row 1 of PM2W1. The
        ' Finally restores 37, the value J5's limit test in LMTests depends on.
        db.DG_Motor.Rows(row).Cells(Column("PeakForce")).Value = 55
        Try
            Dim lm = OpenLM()
            Assert.That(Cell(lm.DG_IL, 1, lm.DG_IL.Columns("PM2W1").Index), [Is].EqualTo("55"))
            lm.Close()
        Finally
            m.MD.MotorTable2(row).PeakForce = 37
        End Try
        db.Close()
        ' Close leaves the manager neither visible nor disposed, so main can Show the same
        ' instance again.
        Assert.That(db.Visible Or db.IsDisposed, [Is].False)
        m.DB_Manager.Show()
        Assert.That(db.Visible)
    End Sub

    <Test> Public Sub J20_Save_writes_a_DB_file_that_MotorData_loads_back()
        Dim dir = Directory.CreateDirectory(Path.Combine(Environment.CurrentDirectory, "J20")).FullName
        ' The dialog handler answers the save dialog with a Motor.DB path inside the J20 folder.
        WhenDialogOpens(Sub(f) AnswerFileDialog(f, Path.Combine(dir, "Motor.DB")))
        db.Button2.PerformClick()
        Dim before = Environment.CurrentDirectory
        ' The new MotorData is meant to read the saved file, so the current directory is switched
        ' to the J20 folder, and the Finally switches it back for later tests.
        Environment.CurrentDirectory = dir
        Try
            Dim loaded As New MotorData
            loaded.MD_initial()
            Assert.That(loaded.MotorTable(MotorData.MotorName.PM2).Name, [Is].Null, "read from the saved file")
            ' The name, winding and continuous force of every row must come back in the same
            ' order.
            Assert.That(loaded.MotorTable2.Select(Function(r) r.Name & r.WType & r.ContForce), [Is].EqualTo(m.MD.MotorTable2.Select(Function(r) r.Name & r.WType & r.ContForce)))
        Finally
            Environment.CurrentDirectory = before
        End Try
    End Sub

    Private Sub Import(file As String)
        db.ofd_import.FileName = file
        ' Calls FileDialog's protected OnFileOk through reflection with an uncancelled
        ' CancelEventArgs. The import handler then runs on FileName without the dialog being
        ' shown.
        GetType(FileDialog).GetMethod("OnFileOk", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(db.ofd_import, {New CancelEventArgs})
    End Sub

    <Test> Public Sub J21_import_appends_the_lines_of_18_fields_from_a_txt_file_only()
        Dim count = m.MD.MotorTable2.Count
        Dim txt = Path.Combine(Environment.CurrentDirectory, "import.txt")
        ' The first line has 18 fields: DR, DR999, S and fifteen values of 1.5. The second line
        ' has two fields and is not imported.
        File.WriteAllText(txt, "DR" & vbTab & "DR999" & vbTab & "S" & String.Concat(Enumerable.Repeat(vbTab & "1.5", 15)) & vbLf & "DR" & vbTab & "short line" & vbLf)
        File.Copy(txt, Path.ChangeExtension(txt, ".csv"), True)
        Try
            ' The same content with a .csv extension adds nothing.
            Import(Path.ChangeExtension(txt, ".csv"))
            Assert.That(m.MD.MotorTable2.Count, [Is].EqualTo(count))
            Import(txt)
            Assert.That(m.MD.MotorTable2.Count, [Is].EqualTo(count + 1))
            ' Every numeric field is 1.5, so the expected text is "DR999" joined to "1.5".
            Assert.That(m.MD.MotorTable2.Last.Name & m.MD.MotorTable2.Last.PeakCurrentInLinearRange, [Is].EqualTo("DR9991.5"))
            ' The new motor also shows in the grid, at the row index just past the old count.
            Assert.That(db.DG_Motor.Rows(count).Cells(Column("Name")).Value, [Is].EqualTo("DR999"))
            ' A field that is not a number ends the import with a message; the file is let go.
            Dim message As String = ""
            ' "abc" is the fourth field. With 3 + 1 + 14 fields the line still has 18, so only the
            ' number parse can reject it.
            File.WriteAllText(txt, "DR" & vbTab & "DR998" & vbTab & "S" & vbTab & "abc" & String.Concat(Enumerable.Repeat(vbTab & "1.5", 14)) & vbLf)
            WhenDialogOpens(Sub(f)
                                message = MessageText(f)
                                f.Close()
                            End Sub)
            Import(txt)
            Assert.That(message, Does.Contain("abc"))
            Assert.That(m.MD.MotorTable2.Count, [Is].EqualTo(count + 1))
            ' Opening the file with FileShare.None throws if the import still holds it.
            File.Open(txt, FileMode.Open, FileAccess.ReadWrite, FileShare.None).Close()
        Finally
            ' Removes every appended motor so the shared table is back to its starting size for
            ' other tests.
            While m.MD.MotorTable2.Count > count
                m.MD.MotorTable2.RemoveAt(count)
            End While
        End Try
    End Sub

    <Test> Public Sub J22_Ctrl_V_pastes_from_the_top_left_cell_and_lists_text_in_number_columns()
        Dim row = m.MD.MotorTable2(0), nextRow = m.MD.MotorTable2(1)
        Dim keep = {row.ContForce, row.PeakForce, nextRow.ContForce, nextRow.PeakForce}
        Dim names = m.MD.MotorTable2.Take(3).Select(Function(r) r.Name).ToArray
        Dim message As String = ""
        ' A 2 × 2 block: 7 and 8 on the first line, 9 and x on the second.
        Clipboard.SetText("7" & vbTab & "8" & vbLf & "9" & vbTab & "x")
        db.DG_Motor.CurrentCell = db.DG_Motor(Column("PeakForce"), 1)
        ' Selecting ContForce in row 0 makes the paste start at that top-left cell, not at the
        ' current PeakForce cell in row 1.
        db.DG_Motor(Column("ContForce"), 0).Selected = True
        WhenDialogOpens(Sub(f)
                            message = MessageText(f)
                            f.Close()
                        End Sub)
        PreviewKeyDown(db.DG_Motor, Keys.Control Or Keys.V)
        Try
            ' 7 and 8 fill row 0's ContForce and PeakForce, and 9 fills row 1's ContForce. x is no
            ' number, so row 1's PeakForce keeps its value and x is named in the message.
            Assert.That({row.ContForce, row.PeakForce, nextRow.ContForce, nextRow.PeakForce}, [Is].EqualTo({7, 8, 9, keep(3)}))
            Assert.That(message, Does.Contain("ErrorData : x"))
            ' Rows copied on Windows end in CR LF, the last one too: no line break reaches a cell.
            Clipboard.SetText("PMA" & vbCrLf & "PMB" & vbCrLf)
            db.DG_Motor.CurrentCell = db.DG_Motor(Column("Name"), 0)
            PreviewKeyDown(db.DG_Motor, Keys.Control Or Keys.V)
            ' Only two names are pasted, so row 2 keeps its own.
            Assert.That(m.MD.MotorTable2.Take(3).Select(Function(r) r.Name), [Is].EqualTo({"PMA", "PMB", names(2)}))
        Finally
            ' nextRow.PeakForce needs no restoring because the paste never changed it.
            row.ContForce = keep(0) : row.PeakForce = keep(1) : nextRow.ContForce = keep(2)
            For i = 0 To 2 : m.MD.MotorTable2(i).Name = names(i) : Next
        End Try
    End Sub
End Class
