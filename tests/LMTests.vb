Imports System.IO
Imports MotoSizing

Public Class LMTests
    ''' <summary>
    ''' SetUp opens an LM_Size before each test and TearDown closes it afterwards, as in DDTests.
    ''' </summary>
    Private lm As LM_Size

    <SetUp> Public Sub Open_from_main()
        lm = OpenLM()
    End Sub

    <TearDown> Public Sub Close_window()
        lm.Close()
    End Sub

    ''' <summary>Temperature, Imax-rq, Icont-rq, V-rq, the five checks, Result, Min power, Max resistance.</summary>
    Private Function Rows(dg As DataGridView, motor As String) As String()
        ' Reads grid rows 14 to 25, one row lower than DD_Size's grid, so array index 9 (grid row
        ' 23) is the Result row.
        Return Enumerable.Range(14, 12).Select(Function(r) Cell(dg, r, dg.Columns(motor).Index)).ToArray
    End Function

    Private Function Peak(chart As DataVisualization.Charting.Chart) As Double
        ' The highest plotted Y, which is the top speed in m/s for these profiles.
        Return chart.Series(0).Points.Max(Function(p) p.YValues(0))
    End Function

    Private Sub Select_tab(i As Integer)
        lm.TabControl1.SelectedIndex = i
    End Sub

    Private Sub Enter_PTP1(load As String)
        ' Only the load changes. The rest is 0.1 m in 0.2 s with safety 1.5 and an added 10 N
        ' force.
        Enter(lm.P1_MS, "0.1", lm.P1_MVT, "0.2", lm.P1_MDT, "0.2", lm.P1_MSF, "1.5", lm.P1_MFF, "10", lm.P1_MNoF, "1", lm.P1_ML, load)
    End Sub

    ''' <summary>
    ''' These are CA2_55P's rows for PTP1 with 5 kg. PTP1, PTP3, the drive reset in J6 and the tab
    ''' switch in J11 all expect them.
    ''' </summary>
    Private ReadOnly CA2_55P_PTP1 As String() = {"38.8", "3.3", "2", "71", "OK", "OK", "OK", "OK", "OK", "OK", "NC", "NC"}

    <Test> Public Sub J4_the_grids_hold_every_winding_and_closing_shows_main_again()
        Dim md = MotoSizing.My.MyProject.Forms.main.MD
        ' Each grid has one column more than its windings: Ironless motors fill DG_IL and Iron
        ' motors fill DG_IR.
        Assert.That(lm.DG_IL.ColumnCount - 1, [Is].EqualTo(md.MotorTable2.Where(Function(r) r.MType = "Ironless").Count))
        Assert.That(lm.DG_IR.ColumnCount - 1, [Is].EqualTo(md.MotorTable2.Where(Function(r) r.MType = "Iron").Count))
        Assert.That(Cell(lm.DG_IR, 1, lm.DG_IR.Columns("CA2_55P").Index), [Is].EqualTo("242.1"))
        ' main stays hidden while LM_Size is open and reappears when it closes.
        Assert.That(MotoSizing.My.MyProject.Forms.main.Visible, [Is].False)
        lm.Close()
        Assert.That(MotoSizing.My.MyProject.Forms.main.Visible)
    End Sub

    <Test> Public Sub J5_PTP1_gives_results_chart_and_motor_rows()
        Enter_PTP1("5")
        ' 0.1 m in 0.2 s peaks at 1 m/s after 0.1 s, which is 10 m/s². The peak force is 1.5 × (5
        ' × 10 + 10) = 90 N, and the braking force is 1.5 × (50 − 10) = 60 N. Each force acts for
        ' 0.2 s of the 0.8 s cycle, so √((90² + 60²) × 0.2 / 0.8) = 54.083 N.
        Assert.That(Boxes(lm.P1_Res_AccT, lm.P1_Res_Acc, lm.P1_Res_MaxV, lm.P1_Res_MaxF, lm.P1_Res_ContF, lm.P1_Res_CycT), [Is].EqualTo({"0.1", "10", "1", "90", "54.083", "0.8"}))
        Assert.That(lm.P1_Chart.Series(0).Points.Count, [Is].EqualTo(8))
        Assert.That(Peak(lm.P1_Chart), [Is].EqualTo(1).Within(0.0001))
        ' PM2W1 fails every check except the one at index 8, so its Result is NG and its
        ' temperature shows "-".
        Assert.That(Rows(lm.DG_IL, "PM2W1"), [Is].EqualTo({"-", "24.3", "14.6", "69", "NG", "NG", "NG", "NG", "OK", "NG", "NC", "NC"}))
        Assert.That(Rows(lm.DG_IR, "CA2_55P"), [Is].EqualTo(CA2_55P_PTP1))
    End Sub

    <Test> Public Sub J5_PTP2_takes_the_move_time_from_the_frequency()
        Select_tab(1)
        Enter(lm.P2_MS, "0.1", lm.P2_MFreq, "2", lm.P2_MDT, "0.05", lm.P2_MSF, "1.5", lm.P2_MFF, "10", lm.P2_MNof, "1", lm.P2_ML, "5")
        ' At 2 Hz the 0.5 s cycle leaves 0.2 s per move after the 0.05 s dwell, so the move is
        ' PTP1's. Spread over 0.5 s instead of 0.8 s, the continuous force becomes √(2340 / 0.5) =
        ' 68.411 N.
        Assert.That(Boxes(lm.P2_Res_AccT, lm.P2_Res_Acc, lm.P2_Res_MaxV, lm.P2_Res_MaxF, lm.P2_Res_ContF, lm.P2_Res_MVT), [Is].EqualTo({"0.1", "10", "1", "90", "68.411", "0.2"}))
        Assert.That(lm.P2_Chart.Series(0).Points.Count, [Is].EqualTo(8))
        ' The shorter cycle raises CA2_55P's temperature and continuous current above PTP1's.
        Assert.That(Rows(lm.DG_IR, "CA2_55P").Take(4), [Is].EqualTo({"45", "3.3", "2.5", "71"}))
    End Sub

    <Test> Public Sub J5_PTP3_takes_the_move_time_from_the_acceleration()
        Select_tab(2)
        Enter(lm.P3_MS, "0.1", lm.P3_MAcc, "10", lm.P3_MDT, "0.2", lm.P3_MSF, "1.5", lm.P3_MFF, "10", lm.P3_MNof, "1", lm.P3_ML, "5")
        ' At 10 m/s², half the stroke (0.05 m) takes 0.1 s, which rebuilds PTP1's 0.2 s move, so
        ' CA2_55P matches PTP1.
        Assert.That(Boxes(lm.P3_Res_AccT, lm.P3_Res_MaxV, lm.P3_Res_MaxF, lm.P3_Res_ContF, lm.P3_Res_CycT, lm.P3_Res_MVT), [Is].EqualTo({"0.1", "1", "90", "54.083", "0.8", "0.2"}))
        Assert.That(Peak(lm.P3_Chart), [Is].EqualTo(1).Within(0.0001))
        Assert.That(Rows(lm.DG_IR, "CA2_55P"), [Is].EqualTo(CA2_55P_PTP1))
    End Sub

    <Test> Public Sub J5_Cruise1_finds_the_cruise_from_move_time_and_acceleration()
        Select_tab(3)
        Enter(lm.C1_MS, "0.1", lm.C1_MVT, "0.3", lm.C1_MAcc, "10", lm.C1_MDT, "0.2", lm.C1_MSF, "1.5", lm.C1_MFF, "10", lm.C1_MNof, "1", lm.C1_ML, "5")
        ' 10·ta·(0.3 − ta) = 0.1 gives ta = 0.038 s and a top speed of 0.382 m/s. The cruise lasts
        ' 0.3 − 2 × 0.038 = 0.224 s and covers 0.085 m. The peak stays 90 N because the
        ' acceleration is still 10 m/s².
        Assert.That(Boxes(lm.C1_Res_CS, lm.C1_Res_CT, lm.C1_Res_AccT, lm.C1_Res_MaxV, lm.C1_Res_MaxF, lm.C1_Res_ContF, lm.C1_Res_CycT), [Is].EqualTo({"0.085", "0.224", "0.038", "0.382", "90", "31.534", "1"}))
        Assert.That(lm.C1_Chart.Series(0).Points.Count, [Is].EqualTo(10))
        Assert.That(Peak(lm.C1_Chart), [Is].EqualTo(0.38).Within(0.001))
        ' CA2_55P's first four rows are followed by PM2W1's Result and its two regen rows.
        Assert.That(Rows(lm.DG_IR, "CA2_55P").Take(4).Concat(Rows(lm.DG_IL, "PM2W1").Skip(9)), [Is].EqualTo({"32.3", "3.3", "1.2", "39", "NG", "NC", "NC"}))
    End Sub

    <Test> Public Sub J5_Cruise2_finds_the_cruise_from_acceleration_time_and_speed()
        Select_tab(4)
        ' The regen boxes are zeroed first, so CA2_55P's last two rows hold numbers instead of NC.
        lm.TxtRGpower.Text = "0" : lm.TxtRGc.Text = "0"
        Enter(lm.C2_MS, "1", lm.C2_AccT, "0.2", lm.C2_MaxV, "1", lm.C2_MDT, "0.2", lm.C2_MSF, "1.5", lm.C2_MFF, "10", lm.C2_MNof, "1", lm.C2_ML, "5")
        ' 1 m/s in 0.2 s is 5 m/s² and 0.1 m each way, which leaves 0.8 m for 0.8 s of cruise. The
        ' move takes 1.2 s, the cycle 2 × (1.2 + 0.2) = 2.8 s, and the peak is 1.5 × (5 × 5 + 10)
        ' = 52.5 N.
        Assert.That(Boxes(lm.C2_Res_CS, lm.C2_Res_CT, lm.C2_Res_Acc, lm.C2_Res_MVT, lm.C2_Res_MaxF, lm.C2_Res_ContF, lm.C2_Res_CycT), [Is].EqualTo({"0.8", "0.8", "5", "1.2", "52.5", "24.385", "2.8"}))
        Assert.That(lm.C2_Chart.Series(0).Points.Count, [Is].EqualTo(10))
        Assert.That(Rows(lm.DG_IR, "CA2_55P"), [Is].EqualTo({"30.9", "2", "0.9", "59", "OK", "OK", "OK", "OK", "OK", "OK", "6", "25536"}))
    End Sub

    <Test> Public Sub J5_Vertical_adds_the_weight_on_the_incline()
        Select_tab(5)
        Enter(lm.V1_MS, "0.3", lm.V1_MCT, "4", lm.V1_MDT, "0.5", lm.V1_MAngle, "30", lm.V1_MSF, "1.5", lm.V1_MFF, "10", lm.V1_MNof, "1", lm.V1_ML, "5")
        ' Half the 4 s cycle less the 0.5 s dwell gives 1.5 s moves. The peak adds the weight
        ' along the 30° incline: 1.5 × (5 × 0.533 + 5 × 9.8 × sin 30° + 10) = 55.75 N.
        Assert.That(Boxes(lm.V1_Res_AccT, lm.V1_Res_Acc, lm.V1_Res_MaxV, lm.V1_Res_MVT, lm.V1_Res_MaxF, lm.V1_Res_ContF), [Is].EqualTo({"0.75", "0.533", "0.4", "1.5", "55.75", "46.245"}))
        Assert.That(Peak(lm.V1_Chart), [Is].EqualTo(0.4).Within(0.001))
        Assert.That(Rows(lm.DG_IR, "CA2_55P").Take(4), [Is].EqualTo({"36.1", "2.1", "1.7", "32"}))
    End Sub

    <Test> Public Sub J5_bad_input_turns_boxes_red_and_computes_nothing()
        ' An empty stroke is refused on its own.
        Enter(lm.P1_MS, "")
        Assert.That(lm.P1_MS.BackColor, [Is].EqualTo(Color.Red))
        Enter(lm.P1_MS, "0.1", lm.P1_ML, "5", lm.P1_MDT, "0.2", lm.P1_MVT, "0")
        Assert.That(lm.P1_MVT.BackColor, [Is].EqualTo(Color.Red))
        Select_tab(1)
        ' At 2 Hz each half cycle is 0.25 s, shorter than the 0.3 s dwell, so frequency and dwell
        ' are both marked red.
        Enter(lm.P2_MS, "0.1", lm.P2_ML, "5", lm.P2_MDT, "0.3", lm.P2_MFreq, "2")
        Assert.That({lm.P2_MFreq.BackColor, lm.P2_MDT.BackColor}, [Is].All.EqualTo(Color.Red))
        Select_tab(5)
        ' Half of a 1 s cycle less the 0.5 s dwell leaves no move time, so cycle and dwell are
        ' both marked red.
        Enter(lm.V1_MS, "0.3", lm.V1_ML, "5", lm.V1_MAngle, "0", lm.V1_MCT, "1", lm.V1_MDT, "0.5")
        Assert.That({lm.V1_MCT.BackColor, lm.V1_MDT.BackColor}, [Is].All.EqualTo(Color.Red))
        Select_tab(4)
        Enter(lm.C2_MS, "1", lm.C2_MaxV, "1", lm.C2_MDT, "0.2", lm.C2_ML, "5", lm.C2_AccT, "0")
        Assert.That({lm.C2_AccT.BackColor, lm.C2_MaxV.BackColor}, [Is].All.EqualTo(Color.Red))
        ' No refused tab computed anything: its result boxes are empty and grid row 23, the first
        ' motor column's Result, is Nothing.
        Assert.That(Boxes(lm.P1_Res_MaxF, lm.P2_Res_MaxF, lm.V1_Res_MaxF, lm.C2_Res_MaxF), [Is].All.Empty)
        Assert.That(Cell(lm.DG_IL, 23, 1), [Is].Null)
    End Sub

    <Test> Public Sub J5_a_check_at_its_limit_fails_and_an_NG_motor_gets_no_temperature()
        ' 3.7 kg at 10 m/s² with safety 1 needs exactly PM2's 37 N peak force.
        Enter(lm.P1_MS, "0.1", lm.P1_MVT, "0.2", lm.P1_MDT, "0.2", lm.P1_MSF, "1", lm.P1_MFF, "0", lm.P1_MNoF, "1", lm.P1_ML, "3.7")
        Dim pm2 = Rows(lm.DG_IL, "PM2W1")
        ' 37 N needed against exactly 37 N of peak force fails, so passing requires the need to
        ' stay strictly below the limit.
        Assert.That(pm2(4), [Is].EqualTo("NG"))
        Assert.That(pm2(9), [Is].EqualTo("NG"))
        Assert.That(pm2(0), [Is].EqualTo("-"))
    End Sub

    <Test> Public Sub J6_drive_settings_redo_the_checks_and_a_continuous_current_above_the_peak_is_refused()
        Enter_PTP1("5")
        Enter(lm.txtDVP, "60")
        ' CA2_55P needs 71 V, more than a 60 V drive gives, so the check at index 8 and the Result
        ' both fail.
        Assert.That(Rows(lm.DG_IR, "CA2_55P")(8), [Is].EqualTo("NG"))
        Assert.That(Rows(lm.DG_IR, "CA2_55P")(9), [Is].EqualTo("NG"))
        Enter(lm.txtDVP, "310", lm.txtDRC, "40")
        ' A continuous current of 40 above the peak current setting is refused, and both boxes
        ' turn red.
        Assert.That({lm.txtDRC.BackColor, lm.txtDPC.BackColor}, [Is].All.EqualTo(Color.Red))
        Assert.That(Rows(lm.DG_IR, "CA2_55P")(9), [Is].EqualTo("NG"), "nothing recomputed")
        Enter(lm.txtDRC, "10")
        ' Back at 10 A and 310 V, the rows return to the PTP1 values.
        Assert.That(Rows(lm.DG_IR, "CA2_55P"), [Is].EqualTo(CA2_55P_PTP1))
        ' A zero move time keeps the last results; PM2 still needs 24.3 A, above its rated peak.
        Enter(lm.P1_MVT, "0")
        Enter(lm.txtDVP, "310")
        Assert.That(Rows(lm.DG_IL, "PM2W1")(6), [Is].EqualTo("NG"))
    End Sub

    <Test> Public Sub J7_the_regen_boxes_give_power_and_resistance_or_NC()
        Enter_PTP1("5")
        Enter(lm.TxtRGpower, "0", lm.TxtRGc, "0")
        ' With both regen boxes at 0, PTP1 with 5 kg gives 5 for the power row and 29717 for the
        ' resistance row.
        Assert.That(Rows(lm.DG_IR, "CA2_55P").Skip(10), [Is].EqualTo({"5", "29717"}))
        Enter(lm.TxtRGc, "1000")
        ' A value of 1000 in TxtRGc turns both regen rows back to NC.
        Assert.That(Rows(lm.DG_IR, "CA2_55P").Skip(10), [Is].EqualTo({"NC", "NC"}))
    End Sub

    <Test> Public Sub J8_ambient_temperature_and_vacuum_redo_the_checks()
        Enter_PTP1("5")
        Enter(lm.txtAmbTemp, "40")
        ' An ambient of 40 lifts CA2_55P's temperature by 15, from 38.8 to 53.8.
        Assert.That(Rows(lm.DG_IR, "CA2_55P")(0), [Is].EqualTo("53.8"))
        ' In vacuum the 94.2 N continuous force of CA2_55 is halved below the 54.1 N needed.
        lm.chkVacuum.Checked = True
        Assert.That(Rows(lm.DG_IR, "CA2_55P")(5), [Is].EqualTo("NG"))
        Assert.That(Rows(lm.DG_IR, "CA2_55P")(9), [Is].EqualTo("NG"))
        ' A zero move time keeps the last results, and vacuum still halves the limits they meet.
        lm.chkVacuum.Checked = False
        Enter(lm.P1_MVT, "0")
        lm.chkVacuum.Checked = True
        Assert.That(Rows(lm.DG_IR, "CA2_55P")(5), [Is].EqualTo("NG"))
    End Sub

    <Test> Public Sub J9_the_filters_hide_OK_or_NG_columns()
        Enter_PTP1("5")
        Dim ok = lm.DG_IR.Columns("CA2_55P"), ng = lm.DG_IL.Columns("PM2W1")
        lm.ShowOK.Checked = False
        ' CA2_55P passes PTP1 and PM2W1 fails it, so each filter hides one of the two columns.
        Assert.That(ok.Visible, [Is].False)
        Assert.That(ng.Visible)
        lm.ShowNG.Checked = False
        lm.ShowOK.Checked = True
        Assert.That(ok.Visible)
        Assert.That(ng.Visible, [Is].False)
    End Sub

    <Test> Public Sub J10_the_panel_buttons_collapse_their_panels_and_show_ON_or_OFF()
        lm.Show_AC.PerformClick()
        Assert.That(lm.SplitContainer3.Panel1Collapsed)
        Assert.That(lm.Show_AC.Text, [Is].EqualTo("OFF"))
        lm.Show_Exp.PerformClick()
        Assert.That(lm.SplitContainer3.Panel2Collapsed, [Is].False)
        Assert.That(lm.Show_Exp.Text, [Is].EqualTo("ON"))
        ' SplitContainer1's Panel2 is checked only after both Show_DI and Show_SR have been
        ' clicked.
        lm.Show_DI.PerformClick()
        lm.Show_SR.PerformClick()
        Assert.That(lm.SplitContainer1.Panel2Collapsed)
    End Sub

    <Test> Public Sub J11_switching_tabs_checks_the_motors_against_that_tab()
        Enter_PTP1("5")
        Select_tab(1)
        ' Results belong to a tab. PTP2 has had no input, so every row is Nothing, and returning
        ' to PTP1 brings its rows back.
        Assert.That(Rows(lm.DG_IR, "CA2_55P"), [Is].All.Null)
        Select_tab(0)
        Assert.That(Rows(lm.DG_IR, "CA2_55P"), [Is].EqualTo(CA2_55P_PTP1))
    End Sub

    <Test> Public Sub J12_the_language_menu_changes_the_captions_and_main_follows()
        lm.Lang_DEU.PerformClick()
        Assert.That({lm.S1.Text, lm.chkVacuum.Text, lm.Tool5.Text}, [Is].EqualTo({"Hub", "Vakuum", "Bildschirmfoto"}))
        Assert.That(MotoSizing.My.MyProject.Forms.main.Lang_now, [Is].EqualTo(main.LangType.de_DE))
        Assert.That(lm.Label15.Text, [Is].EqualTo("m"), "a name with no key keeps its text")
        lm.Lang_ENG.PerformClick()
        Assert.That(lm.S1.Text, [Is].EqualTo("Stroke"))
    End Sub

    <Test> Public Sub J13_a_wrong_password_keeps_the_engineering_rows_and_the_database_hidden()
        Enter_PTP1("5")
        WhenDialogOpens(Sub(f)
                            Dim pw = DirectCast(f, PassWord)
                            Enter(pw.Txt_Password, "not the password")
                        End Sub)
        lm.ToolStripButton1.PerformClick()
        ' Rows 15 to 22, the current and voltage needs and the five checks, stay hidden. Row 23,
        ' the Result, stays visible.
        Assert.That(Enumerable.Range(15, 8).Select(Function(r) lm.DG_IR.Rows(r).Visible), [Is].All.False)
        Assert.That(lm.Tool_DataBase.Visible, [Is].False)
        Assert.That(lm.DG_IR.Rows(23).Visible)
    End Sub

    <Test> Public Sub J14_the_screenshot_is_saved_to_the_chosen_file()
        Dim file = Path.Combine(Environment.CurrentDirectory, "lm_shot.bmp")
        WhenDialogOpens(Sub(f) AnswerFileDialog(f, file))
        Application.DoEvents()
        lm.Tool5.PerformClick()
        Using shot As New Bitmap(file)
            ' The saved picture has the size of the whole form.
            Assert.That(shot.Size, [Is].EqualTo(lm.Size))
            Assert.That(Shows(shot, Color.Gold), "the grid's gold caption column is in the picture")
        End Using
        ' Mono's file dialog hangs making thumbnails when its folder holds a picture.
        IO.File.Delete(file)
    End Sub
End Class
