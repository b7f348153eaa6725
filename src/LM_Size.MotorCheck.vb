' Sizes a linear-motor move and checks each catalog motor in two grids, DG_IL and DG_IR, against
' it. Enter-key handlers check the text boxes, run a move calculation that writes rounded results
' into result text boxes, then pass those texts to CompareMotor and Cal_AllRegan. CompareMotor
' fills each motor column's Req_ rows and its OK/NG rows. The regenerative-resistor rows and the
' drive-only rechecks in Compare_Driver both read those Req_ rows, so CompareMotor has to run
' first. The per-tab arrays (Res_MaxF, Res_ContF, Res_MaxV, Loading, AccT, SafetyFactor,
' MotorNumber) are indexed by TabControl1.SelectedIndex, so every result follows whichever tab is
' selected.
Imports System.Windows.Forms.DataVisualization.Charting
Partial Public Class LM_Size
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sizes a trapezoidal move from a given acceleration time and top speed. It returns False and
    ''' writes nothing when the stroke is too short to reach MaxV, so the C2_Res_ boxes keep their
    ''' old values. Safety is passed ByRef but only read.
    ''' </summary>
    Private Function Cal_Cruise2(Load As Single, Stroke As Single, DT As Single, AccT As Single, MaxV As Single, ByRef Safety As Single, Friction As Single, NoF As UInteger, 小數點 As Integer) As Boolean
        Dim Acc As Single = MaxV / AccT
        ' Accelerating and decelerating together cover MaxV * AccT, and the rest of the stroke is
        ' run at MaxV; e.g. Stroke 1, MaxV 1, AccT 0.2 give CruiseT 0.8 and MVT 1.2.
        Dim CruiseT As Single = (Stroke - (MaxV * AccT)) / MaxV
        ' Negative when Stroke < MaxV * AccT; e.g. Stroke 0.1, MaxV 1, AccT 0.2 give CruiseT -0.1.
        If CruiseT < 0 Then
            Return False
        End If
        Dim MVT As Single = 2 * AccT + CruiseT
        ' Peak force is needed while accelerating, where inertia and friction add; safety is
        ' applied and the total is divided by NoF.
        Dim MF As Single = (Load * Acc + Friction) * Safety / NoF
        Dim ContF As Single
        Dim CycT As Single
        ' Force squared times duration for each phase: accelerating (inertia plus friction),
        ' decelerating (inertia minus friction) and cruising (friction only).
        Dim SumOfF12 As Single = ((Load * Acc + Friction) ^ 2) * AccT
        Dim SumOfF23 As Single = ((Load * Acc - Friction) ^ 2) * AccT
        Dim SumOfF34 As Single = (Friction ^ 2) * CruiseT
        ' The dwell DT adds time but no force, so it only lowers the RMS. E.g. Load 10, Acc 5,
        ' Friction 10, AccT 0.2, CruiseT 0.8, DT 0.2 give 720 + 320 + 80 = 1120; 1120 / 1.4 = 800,
        ' and RMSF ≈ 28.28.
        Dim RMSF As Single = Math.Sqrt((SumOfF12 + SumOfF23 + SumOfF34) / (MVT + DT))
        ContF = RMSF * Safety / NoF
        ' One cycle is a move out and a move back, each followed by a dwell.
        CycT = 2 * (MVT + DT)
        Dim CruiseS As Single = MaxV * CruiseT
        C2_Res_CS.Text = Math.Round(CruiseS, 小數點)
        C2_Res_CT.Text = Math.Round(CruiseT, 小數點)
        C2_Res_Acc.Text = Math.Round(Acc, 小數點)
        C2_Res_MVT.Text = Math.Round(MVT, 小數點)
        C2_Res_MaxF.Text = Math.Round(MF, 小數點)

        C2_Res_ContF.Text = Math.Round(ContF, 小數點)
        C2_Res_CycT.Text = Math.Round(CycT, 小數點)
        SafetyToDivid = Safety
        Return True
    End Function
    ''' <summary>
    ''' One KeyDown handler serves all eight point-to-point input boxes.
    ''' </summary>
    Private Sub V1_MS_KeyDown(sender As Object, e As KeyEventArgs) Handles V1_MCT.KeyDown, V1_MDT.KeyDown, V1_ML.KeyDown, V1_MS.KeyDown, V1_MAngle.KeyDown, V1_MNof.KeyDown, V1_MFF.KeyDown, V1_MSF.KeyDown
        TxtLim.Delete_KeyDown(sender, e, True)
    End Sub


    Private Sub V1_MS_KeyPress(sender As Object, e As KeyPressEventArgs) Handles V1_MCT.KeyPress, V1_MDT.KeyPress, V1_ML.KeyPress, V1_MS.KeyPress, V1_MAngle.KeyPress, V1_MNof.KeyPress, V1_MFF.KeyPress, V1_MSF.KeyPress
        TxtLim.KeyPress(sender, e, False, True, True)
        ' Nothing is computed until Enter (character 13) is pressed.
        If e.KeyChar = ChrW(13) Then
            If TxtLim.CheckNullZero(sender, False, True) = False Then
                Exit Sub
            End If
            ' The text is compared with numbers through implicit conversion.
            If V1_MCT.Text = 0 Then
                V1_MCT.BackColor = Color.Red
                Exit Sub
            ElseIf V1_MDT.Text * 2 >= V1_MCT.Text Then
                V1_MDT.BackColor = Color.Red
                V1_MCT.BackColor = Color.Red
                Exit Sub
            Else
                TxtLim.TextWhite(V1_Panel)
            End If
            ' The text arguments are converted to the Single parameters at the call.
            Cal_V1(V1_ML.Text, V1_MS.Text, V1_MDT.Text, V1_MCT.Text, V1_MAngle.Text, V1_MSF.Text, V1_MFF.Text, V1_MNof.Text, 小數點位數)

            ' Plot_PTP reads V1_Res_MVT, which Cal_V1 has just written, so it must run after it.
            Plot_PTP(V1_Chart, V1_MS.Text, V1_MDT.Text, V1_Res_MVT.Text)
            ' Both grids are compared with the same required peak force, continuous force and
            ' speed, which are read back from the result boxes.
            CompareMotor(DG_IL, V1_Res_MaxF.Text, V1_Res_ContF.Text, V1_Res_MaxV.Text, txtDVP.Text, txtDPC.Text, txtDRC.Text, 小數點位數)
            CompareMotor(DG_IR, V1_Res_MaxF.Text, V1_Res_ContF.Text, V1_Res_MaxV.Text, txtDVP.Text, txtDPC.Text, txtDRC.Text, 小數點位數)
            ' Cal_AllRegan reads the selected tab's arrays, not the V1_ boxes directly.
            Cal_AllRegan()
        End If

    End Sub

    ''' <summary>
    ''' Triangular point-to-point profile with no cruise. Half the cycle time less the dwell is one
    ''' move, split equally into acceleration and deceleration. Peak speed is then Stroke / AccT.
    ''' E.g. CT 2, DT 0.2 and Stroke 0.2 give CalCT 0.8, AccT 0.4, MaxV 0.5 and Acc 1.25.
    ''' </summary>
    Private Sub Cal_V1(Load As Single, Stroke As Single, DT As Single, CT As Single, Angle As Single, ByRef Safety As Single, Friction As Single, NoF As UInteger, 小數點 As Integer)
        Dim CalCT As Single = (CT / 2) - DT
        Dim AccT As Single = CalCT / 2
        Dim MaxV As Single = Stroke / AccT
        Dim Acc As Single = MaxV / AccT
        ' Adds the gravity component Load * 9.8 * sin(Angle) for an inclined axis, with Angle in
        ' degrees.
        Dim MF As Single = (Load * Acc + Friction + Load * 9.8 * Math.Sin(Angle / 180 * Math.PI)) * Safety / NoF

        Dim F1 As Single = Load * Acc + Friction + Load * 9.8 * Math.Sin(Angle / 180 * Math.PI)
        ' While decelerating, friction and gravity act against inertia, so they are subtracted.
        Dim F2 As Single = Load * Acc - Friction - Load * 9.8 * Math.Sin(Angle / 180 * Math.PI)
        ' During the dwell only gravity less friction has to be held.
        Dim F3 As Single = Load * 9.8 * Math.Sin(Angle / 180 * 3.14) - Friction


        ' The sum is averaged over half the cycle, CT / 2, which equals 2 * AccT + DT.
        Dim MeanSquareF As Single = (((F1 ^ 2) * AccT) + ((F2 ^ 2) * AccT) + (F3 ^ 2 * DT)) / (CT / 2)
        Dim ContF As Single = Math.Sqrt(MeanSquareF) * Safety / NoF

        V1_Res_AccT.Text = Math.Round(AccT, 小數點)
        V1_Res_Acc.Text = Math.Round(Acc, 小數點)
        V1_Res_MaxV.Text = Math.Round(MaxV, 小數點)
        ' V1_Res_MVT shows the move time CalCT, not AccT.
        V1_Res_MVT.Text = Math.Round(CalCT, 小數點)
        V1_Res_MaxF.Text = Math.Round(MF, 小數點)
        V1_Res_ContF.Text = Math.Round(ContF, 小數點)
        ' The safety factor used is kept in SafetyToDivid.
        SafetyToDivid = Safety
    End Sub

    ''' <summary>
    ''' Shared KeyDown handler for the drive, regenerative-resistor, temperature and driver-count
    ''' boxes.
    ''' </summary>
    Private Sub DVP_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDPC.KeyDown, txtDRC.KeyDown, txtDVP.KeyDown, TxtRGr.KeyDown, TxtRGav.KeyDown, TxtRGc.KeyDown, TxtRGpower.KeyDown, txtAmbTemp.KeyDown, txtNoD.KeyDown

        TxtLim.Delete_KeyDown(sender, e, True)
    End Sub

    Private Sub DVP_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtDPC.KeyPress, txtDRC.KeyPress, txtDVP.KeyPress '驅動器
        TxtLim.KeyPress(sender, e, False, True, True)
        If e.KeyChar = ChrW(13) Then
            If TxtLim.CheckNullZero(sender, True, True) = False Then
                Exit Sub
            End If

            ' A continuous current above the peak current is rejected, and both boxes are marked
            ' red.
            If Convert.ToSingle(txtDRC.Text) > Convert.ToSingle(txtDPC.Text) Then
                txtDRC.BackColor = Color.Red
                txtDPC.BackColor = Color.Red
                Exit Sub
            Else
                TxtLim.TextWhite(D_Panel)
                TxtLim.TextWhite(D_Panel2)
            End If
            ' Req_Voltage is filled by CompareMotor; while it is empty no motor has been compared yet
            ' and Compare_Driver would read blank Req_ rows.
            If DG_IL.Rows(資料屬性.Req_Voltage).Cells(1).Value = Nothing Then
                Exit Sub
            End If
            ' Only the drive checks are redone; the motor requirements already in the grids are
            ' reused.
            Compare_Driver(DG_IL, txtDVP.Text, txtDPC.Text, txtDRC.Text)
            Compare_Driver(DG_IR, txtDVP.Text, txtDPC.Text, txtDRC.Text)
            TabKeyPressTrigger()


        End If
    End Sub


    ''' <summary>
    ''' The driver count is a divisor in Compare_Driver; Enter reruns the drive checks on both
    ''' grids.
    ''' </summary>
    Private Sub txtNoD_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtNoD.KeyPress '驅動器
        TxtLim.KeyPress(sender, e, False, False, True)
        If e.KeyChar = ChrW(13) Then
            If TxtLim.CheckNullZero(sender, True, True) = False Then
                Exit Sub
            Else
                TxtLim.TextWhite(D_Panel)
                TxtLim.TextWhite(D_Panel2)
            End If
            ' Without a prior CompareMotor run the Req_ rows are blank, so the drive checks are
            ' skipped.
            If DG_IL.Rows(資料屬性.Req_Voltage).Cells(1).Value = Nothing Then
                Exit Sub
            End If


            Compare_Driver(DG_IL, txtDVP.Text, txtDPC.Text, txtDRC.Text)
            Compare_Driver(DG_IR, txtDVP.Text, txtDPC.Text, txtDRC.Text)
            TabKeyPressTrigger()


        End If
    End Sub

    ''' <summary>
    ''' The vacuum option halves every motor rating (Derating 0.5) in both comparisons.
    ''' </summary>
    Private Sub chkVacuum_CheckedChanged(sender As Object, e As EventArgs) Handles chkVacuum.CheckedChanged
        TxtLim.TextWhite(D_Panel)
        TxtLim.TextWhite(D_Panel2)
        ' Until a motor has been compared there is nothing to recheck.
        If DG_IL.Rows(資料屬性.Req_Voltage).Cells(1).Value = Nothing Then
            Exit Sub
        End If
        Compare_Driver(DG_IL, txtDVP.Text, txtDPC.Text, txtDRC.Text)
        Compare_Driver(DG_IR, txtDVP.Text, txtDPC.Text, txtDRC.Text)
        ' Vacuum changes the force limits too, which Compare_Driver keeps; the tab's results are
        ' checked again in full, even when its inputs can no longer be computed.
        TabControl1_SelectedIndexChanged(TabControl1, e)
        TabKeyPressTrigger()

    End Sub

    ''' <summary>
    ''' Every text box in RG_Panel must be filled first, because Cal_AllRegan converts all of them
    ''' to numbers.
    ''' </summary>
    Private Sub RG_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtRGr.KeyPress, TxtRGav.KeyPress, TxtRGc.KeyPress, TxtRGpower.KeyPress '再生抵抗
        TxtLim.KeyPress(sender, e, False, True, True)
        If e.KeyChar = ChrW(13) Then
            For Each ctl In RG_Panel.Controls
                If TypeOf ctl Is TextBox Then
                    ' An empty box ends the handler silently, and no box is marked.
                    If DirectCast(ctl, TextBox).Text = "" Then
                        Exit Sub
                    End If
                End If
            Next

            TxtLim.TextWhite(RG_Panel)
            Cal_AllRegan()

        End If
    End Sub

    ''' <summary>
    ''' Ambient temperature is read by CompareMotor when it estimates motor temperature.
    ''' </summary>
    Private Sub Temperature_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtAmbTemp.KeyPress
        TxtLim.KeyPress(sender, e, False, True, True)
        If e.KeyChar = ChrW(13) Then
            TxtLim.TextWhite(T_Panel)
            TabKeyPressTrigger()

        End If
    End Sub

    ''' <summary>
    ''' Switching tabs recompares both grids against the newly selected tab's results. If that tab's
    ''' peak force is empty, CompareMotor clears the grids instead.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        Dim SelectTab As TabControl = sender
        CompareMotor(DG_IL, Res_MaxF(SelectTab.SelectedIndex).Text, Res_ContF(SelectTab.SelectedIndex).Text, Res_MaxV(SelectTab.SelectedIndex).Text, txtDVP.Text, txtDPC.Text, txtDRC.Text, 小數點位數)
        CompareMotor(DG_IR, Res_MaxF(SelectTab.SelectedIndex).Text, Res_ContF(SelectTab.SelectedIndex).Text, Res_MaxV(SelectTab.SelectedIndex).Text, txtDVP.Text, txtDPC.Text, txtDRC.Text, 小數點位數)
        Cal_AllRegan()

    End Sub

    ''' <summary>
    ''' Sizes the regenerative resistor for both grids from the selected tab's load, acceleration
    ''' time, peak force, speed and safety factor, plus the resistor and drive boxes.
    ''' </summary>
    Private Sub Cal_AllRegan()
        Cal_ReganResistence(DG_IL, Loading(TabControl1.SelectedIndex).Text, AccT(TabControl1.SelectedIndex).Text, Res_MaxF(TabControl1.SelectedIndex).Text, Res_MaxV(TabControl1.SelectedIndex).Text, txtDVP.Text, TxtRGpower.Text, TxtRGr.Text, TxtRGav.Text, TxtRGc.Text, SafetyFactor(TabControl1.SelectedIndex).Text)
        Cal_ReganResistence(DG_IR, Loading(TabControl1.SelectedIndex).Text, AccT(TabControl1.SelectedIndex).Text, Res_MaxF(TabControl1.SelectedIndex).Text, Res_MaxV(TabControl1.SelectedIndex).Text, txtDVP.Text, TxtRGpower.Text, TxtRGr.Text, TxtRGav.Text, TxtRGc.Text, SafetyFactor(TabControl1.SelectedIndex).Text)
    End Sub
    ''' <summary>
    ''' For each motor column (column 0 is skipped), the braking energy is the kinetic energy less
    ''' what the motor winding and the DC-link term absorb. The rest, spread over AccT and less the
    ''' resistor's own rating EmP, gives the power and resistance the resistor must handle. A
    ''' positive Q fills Min_Power and Min_Resist; otherwise "NC" is shown.
    ''' </summary>
    Private Sub Cal_ReganResistence(ByRef DG As DataGridView, L As String, AT As String, MF As String, MS As String, DriveV As Single, EmP As Single, EMR As Single, AV As Single, DCInduct As Single, saftyFactor As Single)
        ' With no peak force on the selected tab the grid's results are cleared.
        If MF = "" Then
            ClearDG_Result(DG)
            Exit Sub
        End If
        Dim AllQerg As Single
        Dim EleQloss As Single
        Dim MechanismE As Single
        Dim Q As Single
        Dim R As Single
        Dim load As Single = L
        Dim AccT As Single = AT
        Dim Force As Single = MF
        Dim BaseSpeed As Single = MS
        Dim MotorR, Kf, Cur As Single
        For I = 1 To DG.ColumnCount - 1
            MotorR = DG.Rows(資料屬性.Resist).Cells(I).Value
            Kf = DG.Rows(資料屬性.ForceConstant).Cells(I).Value
            ' Dividing out the safety factor gives the current for the bare force.
            Cur = Force / Kf / saftyFactor
            AllQerg = 0.5 * load * BaseSpeed ^ 2
            ' Winding loss while braking, taken as 0.75 * R * I^2 over AccT.
            EleQloss = 0.75 * MotorR * Cur ^ 2 * AccT
            ' DCInduct is scaled by 10^-6 and used as C(AV^2 - DriveV^2)/2.
            MechanismE = DCInduct * 10 ^ (-6) * (AV ^ 2 - DriveV ^ 2) / 2

            ' E.g. load 10 and speed 5 give 125; less 3.75 winding loss and 35 DC-link energy
            ' leaves 86.25. Over AccT 0.1 that is 862.5, and with EmP 100, Q is 762.5.
            Q = ((AllQerg - EleQloss - MechanismE) / AccT) - EmP
            If Q > 0 Then
                ' Continuing the example with AV 400 and EMR 0: R = 160000 / 762.5 ≈ 209.8, shown
                ' as 210; Q is shown as 763.
                R = (AV ^ 2 / Q) - EMR

                DG.Rows(資料屬性.Min_Power).Cells(I).Value = Math.Ceiling(Q)
                DG.Rows(資料屬性.Min_Resist).Cells(I).Value = Math.Ceiling(R)
                DG.Rows(資料屬性.Min_Power).Cells(I).Style.BackColor = Color.Aqua
                DG.Rows(資料屬性.Min_Resist).Cells(I).Style.BackColor = Color.Aqua
            Else
                DG.Rows(資料屬性.Min_Power).Cells(I).Value = "NC"
                DG.Rows(資料屬性.Min_Resist).Cells(I).Value = "NC"
                DG.Rows(資料屬性.Min_Power).Cells(I).Style.BackColor = Color.White
                DG.Rows(資料屬性.Min_Resist).Cells(I).Style.BackColor = Color.White
            End If
        Next
    End Sub
    ''' <summary>
    ''' Per motor column, derives required peak and continuous current and the required voltage. It
    ''' then checks five conditions (peak force, continuous force, peak current, continuous current,
    ''' voltage) against the motor ratings and the drive. A temperature estimate is added only when
    ''' all five pass. An empty MF clears the grid instead.
    ''' </summary>
    Private Sub CompareMotor(ByRef DG As DataGridView, MF As String, CF As String, MS As String, DriveV As Single, DriveMaxI As Single, DriveContI As Single, 小數點 As Integer)
        If MF = "" Then
            ClearDG_Result(DG)
            Exit Sub
        End If
        Dim Force As Single = MF
        Dim ContF As Single = CF
        Dim MaxSpeed As Single = MS
        Dim Kf As Single
        Dim Pitch As Single
        Dim R As Single
        Dim MaxI As Single
        Dim Ke As Single
        Dim Lmh As Single
        Dim ML As Single
        Dim CL As Single
        Dim MotorEMF As Single
        For I = 1 To DG.ColumnCount - 1
            Kf = DG.Rows(資料屬性.ForceConstant).Cells(I).Value '馬達力
            Lmh = DG.Rows(資料屬性.Induct).Cells(I).Value
            R = DG.Rows(資料屬性.Resist).Cells(I).Value
            Ke = DG.Rows(資料屬性.BEMF).Cells(I).Value
            Pitch = DG.Rows(資料屬性.PolePitch).Cells(I).Value
            MaxI = Force / Kf '需求最大電流
            ' Grids are told apart by Name; only DG_IR gets the nonlinear current correction and
            ' the temperature offset.
            If DG.Name = DG_IR.Name Then
                If MaxI > DG.Rows(資料屬性.PeakCurrentInLinearRange).Cells(I).Value Then
                    ' For DG_IR, above the linear-range current the force constant is no longer used;
                    ' current comes from the slope between the continuous point (force and current) and
                    ' the peak point.
                    MaxI = Res_MaxF(TabControl1.SelectedIndex).Text / ((DG.Rows(資料屬性.PeakForce).Cells(I).Value - DG.Rows(資料屬性.ContinuousForce).Cells(I).Value) / (DG.Rows(資料屬性.PeakCurrent).Cells(I).Value - DG.Rows(資料屬性.ContinuousCurrent).Cells(I).Value))
                End If
            End If
            ' Resistive voltage term, evaluated as (MaxI * R / 2) * √3.
            ML = MaxI * R / 2 * Math.Sqrt(3)
            CL = MaxSpeed * Ke
            ' Inductive term, growing with current and with speed over pole pitch.
            MotorEMF = (2 * Math.PI * Lmh) / 2 * Math.Sqrt(3) * MaxI * MaxSpeed / Pitch
            ' Resistive and back-EMF terms add in line, and the inductive term is taken at right
            ' angles; the result then gets a 1.3 margin. E.g. 10 + 50 and 80 give 100, so 130 is
            ' required.
            Dim RequiredVoltage As Single = Math.Sqrt(((ML + CL) ^ 2) + (MotorEMF ^ 2)) * 1.3
            DG.Rows(資料屬性.Req_PeakCur).Cells(I).Value = Math.Round(MaxI, 1)
            ' The continuous current is found with the same force constant as the peak current.
            DG.Rows(資料屬性.Req_ContCur).Cells(I).Value = Math.Round(ContF / Kf, 1)
            DG.Rows(資料屬性.Req_Voltage).Cells(I).Value = Math.Ceiling(RequiredVoltage)
            ' Result starts as OK and any failed check below sets it to NG, so it ends as the AND
            ' of the five Result_ rows.
            DG.Rows(資料屬性.Result).Cells(I).Value = "OK"
            Dim Derating As Single = 1
            If chkVacuum.Checked = True Then
                Derating = 0.5
            End If

            ' Checks are strict: a force equal to the derated rating fails.
            If Force < (DG.Rows(資料屬性.PeakForce).Cells(I).Value) * Derating Then
                DG.Rows(資料屬性.Result_PeakForce).Cells(I).Value = "OK"
                DG.Rows(資料屬性.Result_PeakForce).Cells(I).Style.BackColor = Color.Aqua
            Else
                DG.Rows(資料屬性.Result_PeakForce).Cells(I).Value = "NG"
                DG.Rows(資料屬性.Result_PeakForce).Cells(I).Style.BackColor = Color.Red
                DG.Rows(資料屬性.Result).Cells(I).Value = "NG"
            End If

            If ContF < DG.Rows(資料屬性.ContinuousForce).Cells(I).Value * Derating Then
                DG.Rows(資料屬性.Result_ContForce).Cells(I).Value = "OK"
                DG.Rows(資料屬性.Result_ContForce).Cells(I).Style.BackColor = Color.Aqua
            Else
                DG.Rows(資料屬性.Result_ContForce).Cells(I).Value = "NG"
                DG.Rows(資料屬性.Result_ContForce).Cells(I).Style.BackColor = Color.Red
                DG.Rows(資料屬性.Result).Cells(I).Value = "NG"
            End If

            ' The drive's peak current must exceed the requirement, and the requirement must not
            ' exceed the motor's derated peak current.
            If (DriveMaxI > DG.Rows(資料屬性.Req_PeakCur).Cells(I).Value) AndAlso (DG.Rows(資料屬性.Req_PeakCur).Cells(I).Value <= DG.Rows(資料屬性.PeakCurrent).Cells(I).Value * Derating) Then
                DG.Rows(資料屬性.Result_PeakCur).Cells(I).Value = "OK"
                DG.Rows(資料屬性.Result_PeakCur).Cells(I).Style.BackColor = Color.Aqua
            Else
                DG.Rows(資料屬性.Result_PeakCur).Cells(I).Value = "NG"
                DG.Rows(資料屬性.Result_PeakCur).Cells(I).Style.BackColor = Color.Red
                DG.Rows(資料屬性.Result).Cells(I).Value = "NG"
            End If

            If (DriveContI > DG.Rows(資料屬性.Req_ContCur).Cells(I).Value) AndAlso (DG.Rows(資料屬性.Req_ContCur).Cells(I).Value <= DG.Rows(資料屬性.ContinuousCurrent).Cells(I).Value * Derating) Then
                DG.Rows(資料屬性.Result_ContCur).Cells(I).Value = "OK"
                DG.Rows(資料屬性.Result_ContCur).Cells(I).Style.BackColor = Color.Aqua
            Else
                DG.Rows(資料屬性.Result_ContCur).Cells(I).Value = "NG"
                DG.Rows(資料屬性.Result_ContCur).Cells(I).Style.BackColor = Color.Red
                DG.Rows(資料屬性.Result).Cells(I).Value = "NG"
            End If

            ' The drive voltage must strictly exceed the rounded-up required voltage.
            If DriveV > DG.Rows(資料屬性.Req_Voltage).Cells(I).Value Then
                DG.Rows(資料屬性.Result_Voltage).Cells(I).Value = "OK"
                DG.Rows(資料屬性.Result_Voltage).Cells(I).Style.BackColor = Color.Aqua
            Else
                DG.Rows(資料屬性.Result_Voltage).Cells(I).Value = "NG"
                DG.Rows(資料屬性.Result_Voltage).Cells(I).Style.BackColor = Color.Red
                DG.Rows(資料屬性.Result).Cells(I).Value = "NG"
            End If

            ' A failing motor gets "-", with the background copied from its PolePitch cell.
            If DG.Rows(資料屬性.Result).Cells(I).Value = "NG" Then
                DG.Rows(資料屬性.Temperature).Cells(I).Value = "-"
                DG.Rows(資料屬性.Temperature).Cells(I).Style.BackColor = DG.Rows(資料屬性.PolePitch).Cells(I).Style.BackColor
            Else
                Dim At As Single = txtAmbTemp.Text
                Dim VR As Single = DG.Rows(資料屬性.ThermalResistant).Cells(I).Value
                ' The continuous force without the safety factor is used for heating.
                Dim DesCF As Single = ContF / SafetyFactor(TabControl1.SelectedIndex).Text

                ' Winding loss over the thermal-resistance term, plus ambient; a larger loss makes
                ' the denominator smaller, so temperature rises faster than linearly.
                Dim Tm As Single = 0.75 * R * ((DesCF / Kf) ^ 2) / ((1 / VR) - (0.75 * R * (((DesCF / Kf) ^ 2) * 0.393 / 110))) + At
                If DG.Name = DG_IR.Name Then
                    ' DG_IR motors get a fixed extra 4 degrees.
                    Tm += 4
                End If
                DG.Rows(資料屬性.Temperature).Cells(I).Value = Math.Round(Tm, 1)
                DG.Rows(資料屬性.Temperature).Cells(I).Style.BackColor = Color.FromArgb(255, 245, 150)
            End If
        Next
        ShowOK_NG(DG)
    End Sub

    ''' <summary>
    ''' Redoes only the drive-dependent checks from the stored Req_ rows, scaling the current needed
    ''' per drive by motors per drive. Result is rebuilt from the stored force checks first, and any
    ''' failing drive check then sets it to NG.
    ''' </summary>
    Private Sub Compare_Driver(DG As DataGridView, DriveV As Single, DriveMaxI As Single, DriveContI As Single)
        Dim Derating As Single = 1
        If chkVacuum.Checked = True Then
            Derating = 0.5
        End If
        For I = 1 To DG.ColumnCount - 1
            ' Motor force checks (Result_PeakForce, Result_ContForce) do not depend on drive inputs, so they are kept
            ' and only the drive checks are redone.
            If DG.Rows(資料屬性.Result_PeakForce).Cells(I).Value = "NG" Then
                DG.Rows(資料屬性.Result).Cells(I).Value = "NG"
            ElseIf DG.Rows(資料屬性.Result_ContForce).Cells(I).Value = "NG" Then
                DG.Rows(資料屬性.Result).Cells(I).Value = "NG"
            Else
                DG.Rows(資料屬性.Result).Cells(I).Value = "OK"
            End If

            ' Current per drive is motor current times motors on this tab over the drive count;
            ' e.g. 3 A, 2 motors and 1 drive need more than 6 A. The motor's own rating still
            ' holds, as in CompareMotor.
            If DriveMaxI > (DG.Rows(資料屬性.Req_PeakCur).Cells(I).Value * MotorNumber(TabControl1.SelectedIndex).Text) / txtNoD.Text AndAlso DG.Rows(資料屬性.Req_PeakCur).Cells(I).Value <= DG.Rows(資料屬性.PeakCurrent).Cells(I).Value * Derating Then
                DG.Rows(資料屬性.Result_PeakCur).Cells(I).Value = "OK"
                DG.Rows(資料屬性.Result_PeakCur).Cells(I).Style.BackColor = Color.Aqua
            Else
                DG.Rows(資料屬性.Result_PeakCur).Cells(I).Value = "NG"
                DG.Rows(資料屬性.Result_PeakCur).Cells(I).Style.BackColor = Color.Red
                DG.Rows(資料屬性.Result).Cells(I).Value = "NG"
            End If

            If DriveContI > (DG.Rows(資料屬性.Req_ContCur).Cells(I).Value * MotorNumber(TabControl1.SelectedIndex).Text) / txtNoD.Text AndAlso DG.Rows(資料屬性.Req_ContCur).Cells(I).Value <= DG.Rows(資料屬性.ContinuousCurrent).Cells(I).Value * Derating Then
                DG.Rows(資料屬性.Result_ContCur).Cells(I).Value = "OK"
                DG.Rows(資料屬性.Result_ContCur).Cells(I).Style.BackColor = Color.Aqua
            Else
                DG.Rows(資料屬性.Result_ContCur).Cells(I).Value = "NG"
                DG.Rows(資料屬性.Result_ContCur).Cells(I).Style.BackColor = Color.Red
                DG.Rows(資料屬性.Result).Cells(I).Value = "NG"
            End If

            ' The voltage requirement is not scaled by motor or driver count.
            If DriveV > DG.Rows(資料屬性.Req_Voltage).Cells(I).Value Then
                DG.Rows(資料屬性.Result_Voltage).Cells(I).Value = "OK"
                DG.Rows(資料屬性.Result_Voltage).Cells(I).Style.BackColor = Color.Aqua
            Else
                DG.Rows(資料屬性.Result_Voltage).Cells(I).Value = "NG"
                DG.Rows(資料屬性.Result_Voltage).Cells(I).Style.BackColor = Color.Red
                DG.Rows(資料屬性.Result).Cells(I).Value = "NG"
            End If
        Next
        ShowOK_NG(DG)
    End Sub

End Class
