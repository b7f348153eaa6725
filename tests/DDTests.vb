Imports System.IO
Imports MotoSizing

Public Class DDTests
    ''' <summary>
    ''' SetUp opens a DD_Size before each test and TearDown closes it afterwards, so values typed in
    ''' one test do not carry over into the next.
    ''' </summary>
    Private dd As DD_Size

    <SetUp> Public Sub Open_from_main()
        dd = OpenDD()
    End Sub

    <TearDown> Public Sub Close_window()
        dd.Close()
    End Sub

    ''' <summary>Temperature, Imax-rq, Icont-rq, V-rq, the five checks, Result, Min power, Max resistance.</summary>
    Private Function Rows(motor As String) As String()
        ' Reads grid rows 13 to 24, one row higher than LM_Size's grid. Array index 9 (grid row
        ' 22) is therefore the Result row.
        Return Enumerable.Range(13, 12).Select(Function(r) Cell(dd.DG_DR, r, dd.DG_DR.Columns(motor).Index)).ToArray
    End Function

    Private Sub Enter_PTP1(stroke As String)
        Enter(dd.P1_MS, stroke, dd.P1_MVT, "0.5", dd.P1_MDT, "0.2", dd.P1_MSF, "1", dd.P1_MFF, "0", dd.P1_ML, "0.01")
    End Sub

    ''' <summary>
    ''' These rows are for a 90° stroke. J16 PTP1 expects them, and so do J16 PTP3 (the same move
    ''' reached from an acceleration of 4) and the tab switch in J17.
    ''' </summary>
    Private ReadOnly DR105_8S_PTP1 As String() = {"29.6", "0.6", "0.5", "6", "OK", "OK", "OK", "OK", "OK", "OK", "NC", "NC"}

    <Test> Public Sub J15_the_DR_grid_holds_every_DR_winding_and_closing_shows_main_again()
        Dim md = MotoSizing.My.MyProject.Forms.main.MD
        ' The grid has one column more than the DR windings, the caption column, so ColumnCount −
        ' 1 must equal the number of DR rows in MotorTable2.
        Assert.That(dd.DG_DR.ColumnCount - 1, [Is].EqualTo(md.MotorTable2.Where(Function(r) r.MType = "DR").Count))
        Assert.That(dd.TabControl1.TabPages.Cast(Of TabPage).Select(Function(t) t.Text), [Is].EqualTo({"PTP1", "PTP2", "PTP3", "Cruise1", "Cruise2"}))
        ' Closing the DD window must bring main back into view.
        dd.Close()
        Assert.That(MotoSizing.My.MyProject.Forms.main.Visible)
    End Sub

    <Test> Public Sub J16_PTP1_gives_rotary_results_chart_and_motor_rows()
        Enter_PTP1("90")
        ' The boxes fit a triangular profile. 90° in 0.5 s peaks at 2 × 90 / 0.5 = 360°/s, which
        ' is 1 rev/s, after 0.25 s, giving 4 rev/s². The cycle is 2 × (0.5 + 0.2) = 1.4 s.
        Assert.That(Boxes(dd.P1_Res_AccT, dd.P1_Res_Acc, dd.P1_Res_MaxV, dd.P1_Res_MaxF, dd.P1_Res_ContF, dd.P1_Res_CycT), [Is].EqualTo({"0.25", "4", "1", "0.251", "0.212", "1.4"}))
        ' A triangular profile gives 8 points; Cruise1's trapezoid gives 10.
        Assert.That(dd.P1_Chart.Series(0).Points.Count, [Is].EqualTo(8))
        ' The chart plots speed in degrees per second, so its peak is the 360°/s that MaxV shows
        ' as 1 rev/s.
        Assert.That(dd.P1_Chart.Series(0).Points.Max(Function(p) p.YValues(0)), [Is].EqualTo(360).Within(0.01))
        Assert.That(Rows("DR105_8S"), [Is].EqualTo(DR105_8S_PTP1))
    End Sub

    <Test> Public Sub J16_PTP2_takes_the_move_time_from_the_frequency()
        dd.TabControl1.SelectedIndex = 1
        Enter(dd.P2_MS, "90", dd.P2_MFreq, "1", dd.P2_MDT, "0.05", dd.P2_MSF, "1", dd.P2_MFF, "0", dd.P2_ML, "0.01")
        ' At 1 Hz each of the two moves gets 0.5 s less the 0.05 s dwell, which is 0.45 s. Then 2
        ' × 90 / 0.45 = 400°/s, or 1.111 rev/s, reached in 0.225 s, which is 4.938 rev/s².
        Assert.That(Boxes(dd.P2_Res_AccT, dd.P2_Res_Acc, dd.P2_Res_MaxV, dd.P2_Res_MaxF, dd.P2_Res_ContF, dd.P2_Res_MVT), [Is].EqualTo({"0.225", "4.938", "1.111", "0.31", "0.294", "0.45"}))
        ' The first four rows are followed by array index 9, the Result.
        Assert.That(Rows("DR105_8S").Take(4).Append(Rows("DR105_8S")(9)), [Is].EqualTo({"30.2", "0.7", "0.7", "7", "OK"}))
    End Sub

    <Test> Public Sub J16_PTP3_takes_the_move_time_from_the_acceleration()
        dd.TabControl1.SelectedIndex = 2
        Enter(dd.P3_MS, "90", dd.P3_MAcc, "4", dd.P3_MDT, "0.2", dd.P3_MSF, "1", dd.P3_MFF, "0", dd.P3_ML, "0.01")
        ' 90° is 0.25 rev. At 4 rev/s² it takes √(0.25 / 4) = 0.25 s per half, which rebuilds
        ' PTP1's 0.5 s move, so DR105_8S gives PTP1's rows.
        Assert.That(Boxes(dd.P3_Res_AccT, dd.P3_Res_MaxV, dd.P3_Res_MaxF, dd.P3_Res_ContF, dd.P3_Res_CycT, dd.P3_Res_MVT), [Is].EqualTo({"0.25", "1", "0.251", "0.212", "1.4", "0.5"}))
        Assert.That(Rows("DR105_8S"), [Is].EqualTo(DR105_8S_PTP1))
    End Sub

    <Test> Public Sub J16_Cruise1_finds_the_cruise_from_move_time_and_acceleration()
        dd.TabControl1.SelectedIndex = 3
        Enter(dd.C1_MS, "90", dd.C1_MVT, "0.5", dd.C1_MAcc, "8", dd.C1_MDT, "0.2", dd.C1_MSF, "1", dd.C1_MFF, "0", dd.C1_ML, "0.01")
        ' For 0.25 rev in 0.5 s at 8 rev/s², 8·ta·(0.5 − ta) = 0.25 gives ta = 0.073 s and a top
        ' speed of 0.586 rev/s. The cruise then lasts 0.5 − 2 × 0.073 = 0.354 s and covers 0.207
        ' rev.
        Assert.That(Boxes(dd.C1_Res_CS, dd.C1_Res_CT, dd.C1_Res_AccT, dd.C1_Res_MaxV, dd.C1_Res_MaxF, dd.C1_Res_ContF, dd.C1_Res_CycT), [Is].EqualTo({"0.207", "0.354", "0.073", "0.586", "0.503", "0.23", "1.4"}))
        Assert.That(dd.C1_Chart.Series(0).Points.Count, [Is].EqualTo(10))
        Assert.That(Rows("DR105_8S").Take(4).Append(Rows("DR105_8S")(9)), [Is].EqualTo({"29.7", "1.2", "0.5", "7", "OK"}))
    End Sub

    <Test> Public Sub J16_Cruise2_finds_the_cruise_from_acceleration_time_and_speed()
        dd.TabControl1.SelectedIndex = 4
        Enter(dd.C2_MS, "90", dd.C2_AccT, "0.1", dd.C2_MaxV, "1", dd.C2_MDT, "0.2", dd.C2_MSF, "1", dd.C2_MFF, "0", dd.C2_ML, "0.01")
        ' 1 rev/s reached in 0.1 s is 10 rev/s² and covers 0.05 rev each way. That leaves 0.15 rev
        ' of the 0.25 for a 0.15 s cruise, a 0.35 s move and a 2 × (0.35 + 0.2) = 1.1 s cycle.
        Assert.That(Boxes(dd.C2_Res_CS, dd.C2_Res_CT, dd.C2_Res_Acc, dd.C2_Res_MVT, dd.C2_Res_MaxF, dd.C2_Res_ContF, dd.C2_Res_CycT), [Is].EqualTo({"0.15", "0.15", "10", "0.35", "0.628", "0.379", "1.1"}))
        Assert.That(Rows("DR105_8S").Take(4).Append(Rows("DR105_8S")(9)), [Is].EqualTo({"30.9", "1.5", "0.9", "9", "OK"}))
    End Sub

    <Test> Public Sub J16_Vertical_still_computes_though_its_tab_is_removed()
        ' Half the 4 s cycle less the 0.5 s dwell leaves 1.5 s per move: 0.75 s accelerating to 2
        ' × 0.25 / 1.5 = 0.333 rev/s.
        Enter(dd.V1_MS, "90", dd.V1_MCT, "4", dd.V1_MDT, "0.5", dd.V1_MAngle, "0", dd.V1_MSF, "1", dd.V1_MFF, "0", dd.V1_MNof, "1", dd.V1_ML, "0.01")
        Assert.That(Boxes(dd.V1_Res_AccT, dd.V1_Res_Acc, dd.V1_Res_MaxV, dd.V1_Res_MVT, dd.V1_Res_MaxF, dd.V1_Res_ContF), [Is].EqualTo({"0.75", "0.444", "0.333", "1.5", "0.028", "0.024"}))
        Assert.That(Rows("DR105_8S").Skip(1), [Is].EqualTo({"0.1", "0.1", "2", "OK", "OK", "OK", "OK", "OK", "OK", "NC", "NC"}))
    End Sub

    <Test> Public Sub J16_a_motor_short_of_peak_torque_is_NG_and_a_zero_move_time_computes_nothing()
        ' 360° in 0.5 s with 0.01 kg·m² needs 1.005 Nm against DR105_8's 3.1 Nm: double the inertia.
        Enter(dd.P1_MS, "360", dd.P1_MVT, "0.5", dd.P1_MDT, "0.2", dd.P1_MSF, "1", dd.P1_MFF, "0", dd.P1_ML, "0.04")
        ' The peak check (index 4) and the Result (index 9) both turn NG, and an NG motor shows
        ' "-" instead of a temperature.
        Assert.That(Rows("DR105_8S")(4), [Is].EqualTo("NG"))
        Assert.That(Rows("DR105_8S")(9), [Is].EqualTo("NG"))
        Assert.That(Rows("DR105_8S")(0), [Is].EqualTo("-"))
        dd.TabControl1.SelectedIndex = 1
        ' A frequency of 0 Hz turns its box red and leaves the result boxes empty.
        Enter(dd.P2_MS, "90", dd.P2_ML, "0.01", dd.P2_MDT, "0.2", dd.P2_MFreq, "0")
        Assert.That(dd.P2_MFreq.BackColor, [Is].EqualTo(Color.Red))
        Assert.That(dd.P2_Res_MaxF.Text, [Is].Empty)
        dd.TabControl1.SelectedIndex = 4
        ' A zero acceleration time turns both it and the top speed box red.
        Enter(dd.C2_MS, "90", dd.C2_MaxV, "1", dd.C2_MDT, "0.2", dd.C2_ML, "0.01", dd.C2_AccT, "0")
        Assert.That({dd.C2_AccT.BackColor, dd.C2_MaxV.BackColor}, [Is].All.EqualTo(Color.Red))
        Assert.That(dd.C2_Res_MaxF.Text, [Is].Empty)
    End Sub

    <Test> Public Sub J17_drive_regen_temperature_and_vacuum_redo_the_rows()
        Enter_PTP1("360")
        Assert.That(Rows("DR140_8S").Take(4), [Is].EqualTo({"30.9", "1.2", "1", "36"}))
        ' With both regen boxes at 0, the last two rows hold numbers instead of NC.
        Enter(dd.TxtRGpower, "0", dd.TxtRGc, "0")
        Assert.That(Rows("DR140_8S").Skip(10), [Is].EqualTo({"10", "14546"}))
        Enter(dd.txtAmbTemp, "40")
        ' An ambient of 40 lifts the temperature row by 15, from 30.9 to 45.9.
        Assert.That(Rows("DR140_8S")(0), [Is].EqualTo("45.9"))
        Enter(dd.txtDVP, "30")
        ' DR140_8S needs 36 V, more than a 30 V drive gives, so the check at index 8 fails.
        Assert.That(Rows("DR140_8S")(8), [Is].EqualTo("NG"))
        Enter(dd.txtDVP, "310", dd.txtDRC, "40")
        ' A continuous current of 40 is refused: both current boxes turn red and the rows keep
        ' their previous values.
        Assert.That({dd.txtDRC.BackColor, dd.txtDPC.BackColor}, [Is].All.EqualTo(Color.Red))
        Assert.That(Rows("DR140_8S")(8), [Is].EqualTo("NG"), "nothing recomputed")
        Enter(dd.txtDRC, "10")
        ' With 10 A and 310 V the rows are computed again and the Result is OK.
        Assert.That(Rows("DR140_8S")(9), [Is].EqualTo("OK"))
        ' 0.02 kg·m² needs 2.01 Nm: under DR105_8's 3.1 Nm peak torque, over its half in vacuum.
        Enter(dd.P1_ML, "0.02")
        Assert.That(Rows("DR105_8S")(4), [Is].EqualTo("OK"))
        dd.chkVacuum.Checked = True
        Assert.That(Rows("DR105_8S")(4), [Is].EqualTo("NG"))
        ' A zero move time keeps the last results: vacuum and the drive still check them in full.
        dd.chkVacuum.Checked = False
        Enter(dd.P1_MVT, "0")
        dd.chkVacuum.Checked = True
        Assert.That(Rows("DR105_8S")(4), [Is].EqualTo("NG"))
        ' Entering the drive voltage again reruns the checks on the kept results while vacuum is
        ' still on.
        Enter(dd.txtDVP, "310")
        Assert.That(Rows("DR105_8S")(6), [Is].EqualTo("NG"))
    End Sub

    <Test> Public Sub J17_filters_panels_and_tab_switch()
        Enter_PTP1("90")
        ' DR105_8S passes PTP1, so unchecking ShowOK hides its column.
        dd.ShowOK.Checked = False
        Assert.That(dd.DG_DR.Columns("DR105_8S").Visible, [Is].False)
        dd.ShowOK.Checked = True
        dd.Show_DI.PerformClick()
        Assert.That(dd.SplitContainer2.Panel1Collapsed)
        Assert.That(dd.Show_DI.Text, [Is].EqualTo("OFF"))
        dd.TabControl1.SelectedIndex = 3
        ' Results belong to a tab. Cruise1 has had no input, so every row is Nothing, and
        ' returning to PTP1 brings its rows back.
        Assert.That(Rows("DR105_8S"), [Is].All.Null)
        dd.TabControl1.SelectedIndex = 0
        Assert.That(Rows("DR105_8S"), [Is].EqualTo(DR105_8S_PTP1))
    End Sub

    <Test> Public Sub J17_language_password_and_screenshot()
        dd.Lang_JP.PerformClick()
        Assert.That({dd.S1.Text, dd.L1.Text}, [Is].EqualTo({"回転角度", "負荷慣性モーメント"}))
        ' The language choice is stored on main as well.
        Assert.That(MotoSizing.My.MyProject.Forms.main.Lang_now, [Is].EqualTo(main.LangType.ja_JP))
        dd.Lang_ENG.PerformClick()
        WhenDialogOpens(Sub(f) Enter(DirectCast(f, PassWord).Txt_Password, "not the password"))
        dd.ToolStripButton1.PerformClick()
        ' Grid rows 14 to 21 are array indices 1 to 8: the current and voltage needs and the five
        ' checks. They stay hidden, along with the database button.
        Assert.That(Enumerable.Range(14, 8).Select(Function(r) dd.DG_DR.Rows(r).Visible), [Is].All.False)
        Assert.That(dd.Tool_DataBase.Visible, [Is].False)
        Dim file = Path.Combine(Environment.CurrentDirectory, "dd_shot.bmp")
        WhenDialogOpens(Sub(f) AnswerFileDialog(f, file))
        Application.DoEvents()
        dd.Tool5.PerformClick()
        ' The Using block releases the bitmap before the file is deleted below.
        Using shot As New Bitmap(file)
            Assert.That(shot.Size, [Is].EqualTo(dd.Size))
            Assert.That(Shows(shot, Color.Gold), "the grid's gold caption column is in the picture")
        End Using
        ' Mono's file dialog hangs making thumbnails when its folder holds a picture.
        IO.File.Delete(file)
    End Sub
End Class
