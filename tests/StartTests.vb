Imports System.IO
Imports System.Reflection
Imports MotoSizing

Public Class StartTests
    <Test>
    Public Sub J1_the_program_starts_with_main_which_loads_the_catalogue_and_the_language()
        ' Clearing the default instance makes the next step build a fresh main rather than reuse
        ' one that an earlier test has already shown.
        MotoSizing.My.MyProject.Forms.main = Nothing
        Dim app = MotoSizing.My.MyProject.Application
        Dim flags = BindingFlags.NonPublic Or BindingFlags.Instance
        ' OnCreateMainForm is not public, so it is called by reflection, the same way the
        ' application framework does at start, and the new form is read back from MainForm.
        app.GetType().GetMethod("OnCreateMainForm", flags).Invoke(app, Nothing)
        Dim m As main = app.GetType().GetProperty("MainForm", flags).GetValue(app)
        ' The language is set before Show, so the combo box must reflect it once the form loads.
        m.Lang_now = main.LangType.ja_JP
        m.Show()
        Assert.That(m.MD.MotorTable2.Count, [Is].GreaterThan(0))
        Assert.That(m.DB_Manager, [Is].Not.Null)
        Assert.That(m.Combo_Lang.SelectedIndex, [Is].EqualTo(CInt(main.LangType.ja_JP)))
        Assert.That(m.Button1.Visible And m.Button2.Visible)
        m.Lang_now = main.LangType.Eng
        m.Close()
    End Sub

    <Test>
    Public Sub J2_the_catalogue_is_built_and_written_once_then_loaded_from_Motor_DB()
        ' A fresh subfolder has no Motor.DB, so the first MD_initial must take the build-and-write
        ' path.
        Dim dir = Directory.CreateDirectory(Path.Combine(Environment.CurrentDirectory, "J2")).FullName
        Dim before = Environment.CurrentDirectory
        Environment.CurrentDirectory = dir
        Try
            Dim built As New MotorData
            built.MD_initial()
            Dim pm2 = built.MotorTable2.Where(Function(r) r.Name = "PM2").ToList
            Assert.That(pm2.Select(Function(r) r.WType), [Is].EqualTo({"W1", "W2", "W3"}))
            Assert.That(pm2.All(Function(r) r.PeakForce = 37))
            Assert.That(File.Exists(Path.Combine(dir, "Motor.DB")))

            Dim loaded As New MotorData
            loaded.MD_initial()
            ' A catalogue read from Motor.DB leaves the built-in MotorTable entries unset, so a
            ' Nothing name shows which path ran.
            Assert.That(loaded.MotorTable(MotorData.MotorName.PM2).Name, [Is].Null, "the second start reads the file, not the built-in tables")
            Assert.That(loaded.MotorTable2.Select(Function(r) r.Name & r.WType & r.PeakForce), [Is].EqualTo(built.MotorTable2.Select(Function(r) r.Name & r.WType & r.PeakForce)))
        Finally
            ' Restoring the folder keeps later tests on the one Setup created.
            Environment.CurrentDirectory = before
        End Try
    End Sub

    <Test>
    Public Sub J3_the_language_chosen_on_main_opens_the_next_window_in_that_language()
        Dim m = StartMain()
        m.Combo_Lang.SelectedIndex = main.LangType.ja_JP
        m.Button2.PerformClick()
        Try
            Assert.That({m.DD_SizeForm.S1.Text, m.DD_SizeForm.Tool5.Text}, [Is].EqualTo({"回転角度", "スクリーンショット"}))
        Finally
            m.DD_SizeForm.Close()
            ' main is the shared default instance, so English is set back for the tests that
            ' follow.
            m.Combo_Lang.SelectedIndex = main.LangType.Eng
        End Try
    End Sub
End Class
