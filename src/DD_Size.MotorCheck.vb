Partial Public Class DD_Size
    Inherits System.Windows.Forms.Form

#Region "Vertical mode input " '-------------------------------------------------------------
    Private Sub V1_MS_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles V1_MCT.KeyPress, V1_MDT.KeyPress, V1_ML.KeyPress, V1_MS.KeyPress, V1_MAngle.KeyPress, V1_MNof.KeyPress, V1_MFF.KeyPress, V1_MSF.KeyPress
        Call TxtLim.KeyPress(sender, e, , True, True)
        If e.KeyChar = Chr(13) Then
            If TxtLim.CheckNullZero(sender, , True) = False Then Exit Sub
            If V1_MCT.Text = 0 Then
                V1_MCT.BackColor = Color.Red : Exit Sub
            ElseIf V1_MDT.Text * 2 >= V1_MCT.Text Then
                V1_MDT.BackColor = Color.Red : V1_MCT.BackColor = Color.Red : Exit Sub
            Else
                Call TxtLim.TextWhite(V1_Panel)
            End If
            Call Cal_V1(V1_ML.Text, V1_MS.Text, V1_MDT.Text, V1_MCT.Text, V1_MAngle.Text, V1_MSF.Text, V1_MFF.Text, V1_MNof.Text, 小數點位數)
            Call Plot_PTP(V1_Chart, V1_MS.Text, V1_MDT.Text, V1_Res_MVT.Text)
            Call CompareMotor(DG_DD, V1_Res_MaxF.Text, V1_Res_ContF.Text, V1_Res_MaxV.Text * 2 * Math.PI, txtDVP.Text, txtDPC.Text, txtDRC.Text, 小數點位數)
            Call CompareMotor(DG_DR, V1_Res_MaxF.Text, V1_Res_ContF.Text, V1_Res_MaxV.Text * 2 * Math.PI, txtDVP.Text, txtDPC.Text, txtDRC.Text, 小數點位數)
            Call Cal_AllRegan(運動條件.Ver)
        End If
    End Sub
    Private Sub Cal_V1(ByVal Load As Single, ByVal Stroke As Single, ByVal DT As Single, ByVal CT As Single, ByVal Angle As Single, ByRef Safety As Single, ByVal Friction As Single, ByVal NoF As UInt32, ByVal 小數點 As Integer)
        Stroke = Stroke * PI / 180
        ' Half a cycle less one dwell is one move, accelerating for half of it.
        Dim CalCT As Single = (CT / 2) - DT
        Dim AccT As Single = CalCT / 2
        Dim MaxV As Single = Stroke / AccT
        Dim Acc As Single = MaxV / AccT
        Dim Gravity As Single = Load * 9.8 * Math.Sin(Angle / 180 * PI)
        Dim F1 As Single = Load * Acc + Friction + Gravity
        Dim F2 As Single = Load * Acc - Friction - Gravity
        Dim F3 As Single = Gravity - Friction
        Dim ContF As Single = Math.Sqrt(((F1 ^ 2) * AccT + (F2 ^ 2) * AccT + (F3 ^ 2) * DT) / (CT / 2)) * Safety / NoF
        V1_Res_AccT.Text = Math.Round(AccT, 小數點)
        V1_Res_Acc.Text = Math.Round(Acc / 2 / Math.PI, 小數點)
        V1_Res_MaxV.Text = Math.Round(MaxV / 2 / Math.PI, 小數點)
        V1_Res_MVT.Text = Math.Round(CalCT, 小數點)
        V1_Res_MaxF.Text = Math.Round(F1 * Safety / NoF, 小數點)
        V1_Res_ContF.Text = Math.Round(ContF, 小數點)
    End Sub
#End Region

#Region "Drive, regeneration and temperature"
    Private Sub DVP_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDPC.KeyDown, txtDRC.KeyDown, txtDVP.KeyDown, TxtRGr.KeyDown, TxtRGav.KeyDown, TxtRGc.KeyDown, TxtRGpower.KeyDown, txtAmbTemp.KeyDown
        Call TxtLim.Delete_KeyDown(sender, e, True)
    End Sub

    Private Sub DVP_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDPC.KeyPress, txtDRC.KeyPress, txtDVP.KeyPress '驅動器
        Call TxtLim.KeyPress(sender, e, , True, True)
        If e.KeyChar = Chr(13) Then
            If TxtLim.CheckNullZero(sender, True, True) = False Then Exit Sub
            ' A continuous current above the peak current is refused.
            If Convert.ToSingle(txtDRC.Text) > Convert.ToSingle(txtDPC.Text) Then
                txtDRC.BackColor = Color.Red : txtDPC.BackColor = Color.Red : Exit Sub
            Else
                Call TxtLim.TextWhite(D_Panel)
            End If
            ' No motor has been compared while the required-voltage row is empty.
            If DG_DR.Rows(資料屬性.V_rq).Cells(1).Value = Nothing Then Exit Sub
            Call Compare_Driver(DG_DD, txtDVP.Text, txtDPC.Text, txtDRC.Text)
            Call Compare_Driver(DG_DR, txtDVP.Text, txtDPC.Text, txtDRC.Text)
            Call TabKeyPressTrigger()
        End If
    End Sub

    Private Sub chkVacuum_CheckedChanged(sender As Object, e As EventArgs) Handles chkVacuum.CheckedChanged
        Call TxtLim.TextWhite(D_Panel)
        If DG_DR.Rows(資料屬性.V_rq).Cells(1).Value = Nothing Then Exit Sub
        ' Vacuum changes the torque and current limits: the tab's results are checked again in full.
        Call TabControl1_SelectedIndexChanged(TabControl1, e)
        Call TabKeyPressTrigger()
    End Sub

    Private Sub RG_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtRGr.KeyPress, TxtRGav.KeyPress, TxtRGc.KeyPress, TxtRGpower.KeyPress '再生抵抗
        Call TxtLim.KeyPress(sender, e, , True, True)
        If e.KeyChar = Chr(13) Then
            ' Cal_AllRegan converts every box of the panel, so an empty one stops here.
            For Each ctl In RG_Panel.Controls
                If TypeOf ctl Is TextBox AndAlso DirectCast(ctl, TextBox).Text = "" Then Exit Sub
            Next
            Call TxtLim.TextWhite(RG_Panel)
            Call Cal_AllRegan()
        End If
    End Sub

    Private Sub Temperature_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAmbTemp.KeyPress
        Call TxtLim.KeyPress(sender, e, , True, True)
        If e.KeyChar = Chr(13) Then
            Call TxtLim.TextWhite(T_Panel)
            Call TabKeyPressTrigger()
        End If
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        Dim i As Integer = TabControl1.SelectedIndex
        ' Val gives 0 for a tab not calculated yet; its empty peak torque then clears the rows.
        Call CompareMotor(DG_DD, Res_MaxF(i).Text, Res_ContF(i).Text, Val(Res_MaxV(i).Text) * 2 * Math.PI, txtDVP.Text, txtDPC.Text, txtDRC.Text, 小數點位數)
        Call CompareMotor(DG_DR, Res_MaxF(i).Text, Res_ContF(i).Text, Val(Res_MaxV(i).Text) * 2 * Math.PI, txtDVP.Text, txtDPC.Text, txtDRC.Text, 小數點位數)
        Call Cal_AllRegan()
    End Sub

    Private Sub TabKeyPressTrigger()
        ' Reruns the selected tab's Enter with a throwaway box holding "1" as sender.
        Dim e As New System.Windows.Forms.KeyPressEventArgs(ChrW(Keys.Enter))
        Dim Txt As New TextBox With {.Text = "1"}
        Select Case TabControl1.SelectedIndex
            Case 運動條件.PTP1 : PTP1_KeyPress(Txt, e)
            Case 運動條件.PTP2 : P2_MS_KeyPress(Txt, e)
            Case 運動條件.PTP3 : P3_MS_KeyPress(Txt, e)
            Case 運動條件.Cur1 : C1_MS_KeyPress(Txt, e)
            Case 運動條件.Cur2 : C2_MS_KeyPress(Txt, e)
            Case 運動條件.Ver : V1_MS_KeyPress(Txt, e)
        End Select
    End Sub
#End Region

#Region "Motor check"
    ''' <summary>
    ''' Regeneration for the selected tab, or for the tab given: the Vertical tab is removed at load,
    ''' so its Enter names itself.
    ''' </summary>
    Private Sub Cal_AllRegan(Optional ByVal i As Integer = -1)
        If i < 0 Then i = TabControl1.SelectedIndex
        Call Cal_ReganResistence(DG_DD, Loading(i).Text, AccT(i).Text, Res_MaxF(i).Text, Res_MaxV(i).Text, txtDVP.Text, TxtRGpower.Text, TxtRGr.Text, TxtRGav.Text, TxtRGc.Text, SafetyFactor(i).Text)
        Call Cal_ReganResistence(DG_DR, Loading(i).Text, AccT(i).Text, Res_MaxF(i).Text, Res_MaxV(i).Text, txtDVP.Text, TxtRGpower.Text, TxtRGr.Text, TxtRGav.Text, TxtRGc.Text, SafetyFactor(i).Text)
    End Sub

    ''' <summary>
    ''' L is the load inertia (kg·m²), MS the peak speed in rev/s and MF the peak torque (Nm). The
    ''' braking energy ½·J·ω², less the winding and DC-bus losses, spread over AccT, less the
    ''' resistor power EmP, is what an external resistor must take; at or below zero "NC".
    ''' </summary>
    Private Sub Cal_ReganResistence(ByRef DG As DataGridView, L As String, AT As String, MF As String, MS As String, DriveV As Single, EmP As Single, EMR As Single, AV As Single, DCInduct As Single, saftyFactor As Single)
        If MF = "" Then
            Call ClearDG_Result(DG)
            Exit Sub
        End If
        Dim load As Single = L
        Dim AccTime As Single = AT
        Dim Torque As Single = MF
        Dim Omega As Single = MS * 2 * Math.PI
        For I = 1 To DG.ColumnCount - 1
            Dim R As Single = DG.Rows(資料屬性.Resist).Cells(I).Value
            Dim Kt As Single = DG.Rows(資料屬性.F_Constant).Cells(I).Value
            Dim Cur As Single = Torque / Kt / saftyFactor
            Dim AllQerg As Single = 0.5 * load * Omega ^ 2
            Dim EleQloss As Single = 0.75 * R * Cur ^ 2 * AccTime
            Dim MechanismE As Single = DCInduct * 10 ^ (-6) * (AV ^ 2 - DriveV ^ 2) / 2
            Dim Q As Single = ((AllQerg - EleQloss - MechanismE) / AccTime) - EmP
            If Q > 0 Then
                DG.Rows(資料屬性.Min_Power).Cells(I).Value = Math.Ceiling(Q)
                DG.Rows(資料屬性.Min_Resist).Cells(I).Value = Math.Ceiling((AV ^ 2 / Q) - EMR)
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
    ''' MF and CF are the peak and RMS torques (Nm), MS the peak speed in rad/s. Each motor column
    ''' gets its required currents and voltage, the five checks against motor and drive, Result and,
    ''' when all pass, the estimated temperature.
    ''' </summary>
    Private Sub CompareMotor(ByRef DG As DataGridView, MF As String, CF As String, MS As Single, DriveV As Single, DriveMaxI As Single, DriveContI As Single, 小數點 As Integer)
        If MF = "" Then
            Call ClearDG_Result(DG)
            Exit Sub
        End If
        Dim Torque As Single = MF
        Dim ContF As Single = CF
        ' In vacuum every motor torque and current limit is halved.
        Dim Derating As Single = If(chkVacuum.Checked, 0.5, 1)
        For I = 1 To DG.ColumnCount - 1
            Dim Kt As Single = DG.Rows(資料屬性.F_Constant).Cells(I).Value
            Dim R As Single = DG.Rows(資料屬性.Resist).Cells(I).Value
            Dim Lmh As Single = DG.Rows(資料屬性.Inductance).Cells(I).Value
            Dim Ke As Single = DG.Rows(資料屬性.BEMF_constant).Cells(I).Value
            Dim Poles As Single = DG.Rows(資料屬性.Poles).Cells(I).Value
            Dim MaxI As Single = Torque / Kt
            ' Above the linear range the current follows the slope between the continuous and the
            ' peak point.
            If MaxI > DG.Rows(資料屬性.Peak_Current_In_Linear_Range).Cells(I).Value Then
                MaxI = Torque / ((DG.Rows(資料屬性.Peak_force).Cells(I).Value - DG.Rows(資料屬性.Cont_force).Cells(I).Value) / (DG.Rows(資料屬性.Peak_current).Cells(I).Value - DG.Rows(資料屬性.Cont_current).Cells(I).Value))
            End If
            ' Resistive drop plus back-EMF (ω in krpm), added as vectors to the inductive drop at
            ' the electrical speed, then a 30% margin.
            Dim ML As Single = MaxI * R / 2 * Math.Sqrt(3)
            Dim CL As Single = Ke * MS * 60 / (2 * Math.PI) / 1000
            Dim MotorEMF As Single = Poles / 2 * MS * Lmh / 1000 * MaxI / 2 * Math.Sqrt(3)
            Dim RequiredVoltage As Single = Math.Sqrt(((ML + CL) ^ 2) + (MotorEMF ^ 2)) * 1.3
            DG.Rows(資料屬性.Imax_rq).Cells(I).Value = Math.Round(MaxI, 1)
            DG.Rows(資料屬性.Icont_rq).Cells(I).Value = Math.Round(ContF / Kt, 1)
            DG.Rows(資料屬性.V_rq).Cells(I).Value = Math.Ceiling(RequiredVoltage)
            DG.Rows(資料屬性.Result).Cells(I).Value = "OK"
            ' Every check is strict, so a value exactly at its limit fails.
            Call SetCheck(DG, 資料屬性.Check_Peak_Force, I, Torque < DG.Rows(資料屬性.Peak_force).Cells(I).Value * Derating)
            Call SetCheck(DG, 資料屬性.Check_Cont_Force, I, ContF < DG.Rows(資料屬性.Cont_force).Cells(I).Value * Derating)
            Call SetDriveChecks(DG, I, DriveV, DriveMaxI, DriveContI, Derating)

            ' Temperature is only estimated for motors that passed every check.
            If DG.Rows(資料屬性.Result).Cells(I).Value = "NG" Then
                DG.Rows(資料屬性.Temperature).Cells(I).Value = "-"
                DG.Rows(資料屬性.Temperature).Cells(I).Style.BackColor = DG.Rows(資料屬性.Poles).Cells(I).Style.BackColor
            Else
                Dim At As Single = txtAmbTemp.Text
                Dim VR As Single = DG.Rows(資料屬性.Thermal_Resistant).Cells(I).Value
                Dim DesCF As Single = ContF / SafetyFactor(TabControl1.SelectedIndex).Text
                Dim Tm As Single = 0.75 * R * ((DesCF / Kt) ^ 2) / ((1 / VR) - (0.75 * R * (((DesCF / Kt) ^ 2) * 0.393 / 110))) + At + 4
                DG.Rows(資料屬性.Temperature).Cells(I).Value = Math.Round(Tm, 1)
                DG.Rows(資料屬性.Temperature).Cells(I).Style.BackColor = Color.FromArgb(255, 245, 150)
            End If
        Next
        Call ShowOK_NG(DG)
    End Sub

    ''' <summary>
    ''' Writes OK or NG into a check row; an NG also turns the column's Result NG.
    ''' </summary>
    Private Sub SetCheck(ByRef DG As DataGridView, Row As 資料屬性, Column As Integer, Pass As Boolean)
        DG.Rows(Row).Cells(Column).Value = If(Pass, "OK", "NG")
        DG.Rows(Row).Cells(Column).Style.BackColor = If(Pass, Color.Aqua, Color.Red)
        If Not Pass Then DG.Rows(資料屬性.Result).Cells(Column).Value = "NG"
    End Sub

    ''' <summary>
    ''' The drive checks of one motor column: each required current within the drive and within the
    ''' motor's own (derated) rating, and the required voltage within the drive's.
    ''' </summary>
    Private Sub SetDriveChecks(ByRef DG As DataGridView, Column As Integer, DriveV As Single, DriveMaxI As Single, DriveContI As Single, Derating As Single)
        Call SetCheck(DG, 資料屬性.Check_Peak_Cur, Column, DriveMaxI > DG.Rows(資料屬性.Imax_rq).Cells(Column).Value AndAlso DG.Rows(資料屬性.Imax_rq).Cells(Column).Value <= DG.Rows(資料屬性.Peak_current).Cells(Column).Value * Derating)
        Call SetCheck(DG, 資料屬性.Check_Cont_Cur, Column, DriveContI > DG.Rows(資料屬性.Icont_rq).Cells(Column).Value AndAlso DG.Rows(資料屬性.Icont_rq).Cells(Column).Value <= DG.Rows(資料屬性.Cont_current).Cells(Column).Value * Derating)
        Call SetCheck(DG, 資料屬性.Check_Vtg, Column, DriveV > DG.Rows(資料屬性.V_rq).Cells(Column).Value)
    End Sub

    ''' <summary>
    ''' Redoes the drive checks only, with CompareMotor's SetDriveChecks; the motor torque checks do
    ''' not depend on the drive.
    ''' </summary>
    Private Sub Compare_Driver(DG As DataGridView, DriveV As Single, DriveMaxI As Single, DriveContI As Single)
        Dim Derating As Single = If(chkVacuum.Checked, 0.5, 1)
        For I = 1 To DG.ColumnCount - 1
            If DG.Rows(資料屬性.Check_Peak_Force).Cells(I).Value = "NG" OrElse DG.Rows(資料屬性.Check_Cont_Force).Cells(I).Value = "NG" Then
                DG.Rows(資料屬性.Result).Cells(I).Value = "NG"
            Else
                DG.Rows(資料屬性.Result).Cells(I).Value = "OK"
            End If
            Call SetDriveChecks(DG, I, DriveV, DriveMaxI, DriveContI, Derating)
        Next
        Call ShowOK_NG(DG)
    End Sub

    Private Sub ShowOK_NG(ByRef DG As DataGridView)
        For i = 1 To DG.ColumnCount - 1
            If DG.Rows(資料屬性.Result).Cells(i).Value = "OK" Then
                DG.Rows(資料屬性.Result).Cells(i).Style.BackColor = Color.Aqua
                DG.Columns(i).Visible = ShowOK.Checked
            ElseIf DG.Rows(資料屬性.Result).Cells(i).Value = "NG" Then
                DG.Rows(資料屬性.Result).Cells(i).Style.BackColor = Color.Red
                DG.Columns(i).Visible = ShowNG.Checked
            End If
        Next
        Call MasterMode(UserPassWord)
    End Sub

    Private Sub ShowOK_CheckedChanged(sender As Object, e As EventArgs) Handles ShowNG.CheckedChanged, ShowOK.CheckedChanged
        If Ini_flag = False Then Exit Sub
        Call ShowOK_NG(DG_DD)
        Call ShowOK_NG(DG_DR)
    End Sub
#End Region

#Region "Speed profile"
    ' The speed profiles are drawn as LM draws them.
    Private Sub Plot_PTP(ByRef Chart As DataVisualization.Charting.Chart, Stroke As Single, DT As Single, MoveT As Single) 'PTP曲線
        LM_Size.Plot_PTP(Chart, Stroke, DT, MoveT)
    End Sub

    Private Sub Plot_Curise(ByVal Chart As DataVisualization.Charting.Chart, ByVal Acc As Single, ByVal AccT As Single, ByVal DT As Single, ByVal CT As Single) '定速曲線
        LM_Size.Plot_Curise(Chart, Acc, AccT, DT, CT)
    End Sub
#End Region

#Region "Inertia calculator and screenshot"
    Private Sub L_Click(sender As Object, e As EventArgs) Handles L1.Click, L2.Click, L3.Click, L4.Click, L5.Click, L6.Click
        ' DD_InertiaCal_VisibleChanged reads this button's name when the calculator is hidden.
        Btn_Loading = CType(sender, Button)
        Cal_Inertia.Show()
    End Sub

    Private Sub Tool5_Click(sender As Object, e As EventArgs) Handles Tool5.Click
        ' The form is captured before the dialog opens; FileOk saves it.
        Pic = LM_Size.TakeScreenShot(Me)
        SaveFileDialog1.ShowDialog()
        Pic.Dispose()
    End Sub

    Private Sub SaveFileDialog1_FileOk(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog1.FileOk
        Pic.Save(SaveFileDialog1.FileName)
    End Sub
#End Region

End Class
