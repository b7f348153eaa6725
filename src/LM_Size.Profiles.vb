' Sizes a linear motor for several motion profiles and checks each result against a motor
' catalogue shown in two grids. ADD_DG_IR fills a grid with one column per motor winding taken
' from MD.MotorTable and one row per 資料屬性 property, and other code indexes rows by those enum
' values. Each profile tab (PTP1–3, Cruise1–2) runs the same chain when Enter is pressed in one of
' its boxes: filter the key, validate, write peak force, RMS continuous force and peak velocity
' into result boxes, plot, then call CompareMotor on DG_IL and DG_IR and then Cal_AllRegan.
' CompareMotor takes those result boxes as arguments, so the calculation must run first.
' MasterMode shows or hides the rows Req_PeakCur to Result_Voltage and the database tool depending
' on a password, and ClearDG_Result applies it again after rebuilding rows.
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Math

Partial Public Class LM_Size
    Inherits System.Windows.Forms.Form

#Region "更新資料庫"

    ''' <summary>
    ''' Adds one column for each motor winding that has a WType, then one row for each property from
    ''' Winding to Min_Resist, with cells in column order.
    ''' </summary>
    Private Sub ADD_DG_IR(ByRef DG As DataGridView)
        ' One list per property row, indexed by 資料屬性; Set_RowHeader prepares them before the motor
        ' values are appended.
        Dim Data(30) As List(Of String)

        Set_RowHeader(Data)
        DG.Columns.Add("1", " ")
        DG.Columns(DG.Columns.Count - 1).DefaultCellStyle.BackColor = Color.Gold

        For Num As MotorData.MotorName = MotorData.MotorName.CA2_55 To MotorData.MotorName.CC6_124
            If Not IsNothing(MD.MotorTable(Num).Name) Then
                Dim DA_Name As String = MD.MotorTable(Num).Name

                For I_Part As MotorData.WidingType = MotorData.WidingType.W1 To MotorData.WidingType.D
                    If Not IsNothing(MD.MotorTable(Num).Wind(I_Part).WType) Then
                        ' The column name joins the motor name and winding string so it is unique
                        ' per winding, while the header shows only the motor name.
                        DG.Columns.Add(DA_Name & MD.WidingStr(I_Part), DA_Name)
                        DG.Columns(DG.Columns.Count - 1).SortMode = DataGridViewColumnSortMode.NotSortable
                        ' Shading follows the motor's enum value, so every winding of an
                        ' odd-valued motor is gray and neighbouring motors alternate.
                        If Num Mod 2 = 1 Then DG.Columns(DG.Columns.Count - 1).DefaultCellStyle.BackColor = Color.LightGray
                        Data(資料屬性.Winding).Add(MD.WidingStr(I_Part))
                        Data(資料屬性.Peak_Force).Add(MD.MotorTable(Num).PeakForce)
                        Data(資料屬性.Cont_Force).Add(MD.MotorTable(Num).ContForce)
                        Data(資料屬性.Peak_Current).Add(MD.MotorTable(Num).Wind(I_Part).PeakCur)
                        Data(資料屬性.Cont_Current).Add(MD.MotorTable(Num).Wind(I_Part).ConCur)
                        ' Force constant from continuous force over continuous current, rounded to
                        ' one decimal, e.g. 100 / 2.5 gives 40.0.
                        Data(資料屬性.Kf).Add(Round((MD.MotorTable(Num).ContForce / MD.MotorTable(Num).Wind(I_Part).ConCur), 1))
                        Data(資料屬性.Resistant).Add(MD.MotorTable(Num).Wind(I_Part).Resistant)
                        Data(資料屬性.Inductant).Add(MD.MotorTable(Num).Wind(I_Part).Induct)
                        Data(資料屬性.BEMF).Add(MD.MotorTable(Num).Wind(I_Part).BEMF)
                        Data(資料屬性.Mass).Add(MD.MotorTable(Num).MotorWight)
                        Data(資料屬性.Pole_Pitch).Add(MD.MotorTable(Num).PolePitch)
                        Data(資料屬性.Max_T_Resist).Add(MD.MotorTable(Num).ThermalResistant)
                        Data(資料屬性.Attraction_Force).Add(MD.MotorTable(Num).AttractionForce)
                        Data(資料屬性.Lin_Range_PC).Add(MD.MotorTable(Num).Wind(I_Part).PeakCurrentInLinearRange)
                    End If
                Next
            End If
        Next

        ' Rows are appended in enum order starting at Winding, and ClearDG_Result and MasterMode
        ' index Rows by 資料屬性 values, so they rely on this order.
        For I As 資料屬性 = 資料屬性.Winding To 資料屬性.Min_Resist
            DG.Rows.Add(Data(I).ToArray)
        Next
    End Sub

    ''' <summary>
    ''' Rebuilds the rows from Temperature to Min_Resist so that they hold only their labels,
    ''' dropping values from an earlier comparison.
    ''' </summary>
    Private Sub ClearDG_Result(ByRef DG As DataGridView)
        ' An empty Result row means no comparison has been written yet, so there is nothing to clear.
        If DG.Rows(資料屬性.Result).Cells(1).Value = Nothing Then Exit Sub

        ' Min_Resist is above Temperature, and rows are removed from the highest index down so the
        ' indexes still to be removed do not shift.
        For j As 資料屬性 = 資料屬性.Min_Resist To 資料屬性.Temperature Step -1
            DG.Rows.RemoveAt(j)
        Next

        For j As 資料屬性 = 資料屬性.Temperature To 資料屬性.Min_Resist
            ' Each new row gets only its label from 資料屬性表, so every motor cell in it starts empty.
            DG.Rows.Add(資料屬性表(j))
        Next

        ' The new rows start visible, so the password-dependent visibility of rows Req_PeakCur to Result_Voltage is
        ' applied again.
        MasterMode(UserPassWord)
    End Sub

    ''' <summary>
    ''' Stores the password so ClearDG_Result can apply the same visibility again after rebuilding
    ''' rows.
    ''' </summary>
    Public Sub MasterMode(ByVal PassWord As String)
        UserPassWord = PassWord
        '判斷檢查碼
        If String.Equals(PassWord, SuprePassWord) Then
            For m As Integer = 資料屬性.Req_PeakCur To 資料屬性.Result_Voltage
                DG_IL.Rows(m).Visible = True
                DG_IR.Rows(m).Visible = True
                Tool_DataBase.Visible = True
            Next
        Else
            For m As Integer = 資料屬性.Req_PeakCur To 資料屬性.Result_Voltage
                DG_IL.Rows(m).Visible = False
                DG_IR.Rows(m).Visible = False
                Tool_DataBase.Visible = False
            Next
        End If
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Dim PW As New PassWord
        PW.ControlWindow = PassWord.CtrWindow.LM
        ' MasterMode receives ChageMode only while the dialog is open; the handler is removed
        ' before Dispose so the dialog keeps no reference to this form.
        AddHandler PW.ChageMode, AddressOf MasterMode
        PW.ShowDialog()
        RemoveHandler PW.ChageMode, AddressOf MasterMode
        PW.Dispose()
    End Sub

#End Region

#Region "設定區域"

    Private Sub Show_AC_Exp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Show_Exp.Click, Show_AC.Click
        Dim ShowBtn As ToolStripButton = sender

        ' The outer panel collapses only when both of its buttons are unchecked; otherwise the
        ' inner split decides which half shows.
        If Not Show_AC.Checked AndAlso Not Show_Exp.Checked Then
            SplitContainer1.Panel1Collapsed = True
        Else
            SplitContainer1.Panel1Collapsed = False
        End If

        SplitContainer3.Panel1Collapsed = Not Show_AC.Checked
        SplitContainer3.Panel2Collapsed = Not Show_Exp.Checked

        ' Only the clicked button's label and colour change; the other button keeps its own.
        If ShowBtn.Checked Then
            ShowBtn.Text = "ON"
            ShowBtn.ForeColor = Color.Aqua
        Else
            ShowBtn.Text = "OFF"
            ShowBtn.ForeColor = Color.Red
        End If

    End Sub

    ''' <summary>
    ''' Same logic as Show_AC_Exp_Click, applied to Panel2 of SplitContainer1 and the panels of
    ''' SplitContainer2.
    ''' </summary>
    Private Sub Show_DI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Show_SR.Click, Show_DI.Click
        Dim ShowBtn As ToolStripButton = sender

        If Not Show_DI.Checked AndAlso Not Show_SR.Checked Then
            SplitContainer1.Panel2Collapsed = True
        Else
            SplitContainer1.Panel2Collapsed = False
        End If

        SplitContainer2.Panel1Collapsed = Not Show_DI.Checked
        SplitContainer2.Panel2Collapsed = Not Show_SR.Checked

        If ShowBtn.Checked Then
            ShowBtn.Text = "ON"
            ShowBtn.ForeColor = Color.Aqua
        Else
            ShowBtn.Text = "OFF"
            ShowBtn.ForeColor = Color.Red
        End If
    End Sub

#End Region

#Region "PTP1"

    Private Sub PTP1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles P1_MS.KeyDown, P1_MFF.KeyDown, P1_MNoF.KeyDown, P1_MSF.KeyDown, P1_MVT.KeyDown, P1_MDT.KeyDown, P1_ML.KeyDown
        TxtLim.Delete_KeyDown(sender, e, True)
    End Sub

    Private Sub PTP1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles P1_ML.KeyPress, P1_MS.KeyPress, P1_MDT.KeyPress, P1_MVT.KeyPress, P1_MFF.KeyPress, P1_MSF.KeyPress, P1_MNoF.KeyPress
        TxtLim.KeyPress(sender, e, False, True, True)
        ' Only Enter starts a calculation, after TxtLim has filtered the key.
        If e.KeyChar = Chr(13) Then
            If Not TxtLim.CheckNullZero(sender, False, True) Then Exit Sub

            ' A zero move time would make Cal_PTP1 divide by zero, so the box is marked red
            ' instead.
            If P1_MVT.Text = 0 Then
                P1_MVT.BackColor = Color.Red
            Else
                TxtLim.TextWhite(P1_Panel)
                Call Cal_PTP1(P1_ML.Text, P1_MS.Text, P1_MDT.Text, P1_MVT.Text, P1_MSF.Text, P1_MFF.Text, P1_MNoF.Text, 小數點位數)
                Call Plot_PTP(P1_Chart, P1_MS.Text, P1_MDT.Text, P1_MVT.Text)
                Call CompareMotor(DG_IL, P1_Res_MaxF.Text, P1_Res_ContF.Text, P1_Res_MaxV.Text, txtDVP.Text, txtDPC.Text, txtDRC.Text, 小數點位數)
                Call CompareMotor(DG_IR, P1_Res_MaxF.Text, P1_Res_ContF.Text, P1_Res_MaxV.Text, txtDVP.Text, txtDPC.Text, txtDRC.Text, 小數點位數)
                Call Cal_AllRegan()
            End If

        End If
    End Sub

    ''' <summary>
    ''' Triangular point-to-point move over a given move time: accelerate for half the time and
    ''' decelerate for the other half.
    ''' </summary>
    Private Sub Cal_PTP1(ByVal Load As Single, ByVal Stroke As Single, ByVal DT As Single, ByVal MoveT As Single, ByRef Safety As Single, ByVal Friction As Single, ByVal NoF As UInteger, ByVal 小數點 As Integer)
        ' Peak velocity 2S/T is reached at T/2, so Acc = 4S/T²; e.g. S = 0.2, T = 0.4 gives Acc =
        ' 5 and peak velocity 1.
        Dim Acc As Single = (4 * Stroke) / MoveT / MoveT
        Dim AccT As Single = MoveT / 2
        Dim AccForce As Single = Load * Acc + Friction
        Dim DeceForce As Single = Load * Acc - Friction
        ' RMS force: squared acceleration and deceleration forces are weighted by their durations
        ' and averaged over move time plus dwell, during which force is zero.
        Dim ContF_SQU1 As Single = ((AccForce ^ 2) * (AccT))
        Dim ContF_SQU2 As Single = ((DeceForce ^ 2) * (AccT))
        ' E.g. Load 10, Friction 5, Acc 5, AccT 0.2, DT 0.1: (55²·0.2 + 45²·0.2) / 0.5 = 2020,
        ' square root ≈ 44.9, and with Safety 1.5 and NoF 1 this gives ≈ 67.4.
        Dim ContForce As Single = (((ContF_SQU1 + ContF_SQU2)) / (MoveT + DT)) ^ 0.5 * Safety / NoF

        P1_Res_AccT.Text = Round(AccT, 小數點)
        P1_Res_Acc.Text = Round(Acc, 小數點)
        P1_Res_MaxV.Text = Round(Stroke * 2 / MoveT, 小數點)
        ' Peak force occurs while accelerating, where friction adds to inertia; the example above
        ' gives 55 · 1.5 = 82.5.
        P1_Res_MaxF.Text = Round((Acc * Load + Friction) * Safety / NoF, 小數點)
        P1_Res_ContF.Text = Round(ContForce, 小數點)
        ' A cycle is an outward and a return move, each followed by a dwell.
        P1_Res_CycT.Text = Round(2 * (DT + MoveT), 小數點)
    End Sub

#End Region

#Region "PTP2"

    Private Sub PTP2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles P2_MNof.KeyDown, P2_MFF.KeyDown, P2_MSF.KeyDown, P2_MFreq.KeyDown, P2_MDT.KeyDown, P2_ML.KeyDown, P2_MS.KeyDown
        TxtLim.Delete_KeyDown(sender, e, True)
    End Sub

    Private Sub P2_MS_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles P2_ML.KeyPress, P2_MS.KeyPress, P2_MDT.KeyPress, P2_MFreq.KeyPress, P2_MSF.KeyPress, P2_MFF.KeyPress, P2_MNof.KeyPress
        TxtLim.KeyPress(sender, e, False, True, True)
        If e.KeyChar = Chr(13) Then
            If Not TxtLim.CheckNullZero(sender, False, True) Then Exit Sub

            If P2_MFreq.Text = 0 Then
                P2_MFreq.BackColor = Color.Red
            Else
                TxtLim.TextWhite(P2_Panel)
                If Cal_PTP2(P2_ML.Text, P2_MS.Text, P2_MDT.Text, P2_MFreq.Text, P2_MSF.Text, P2_MFF.Text, P2_MNof.Text, 小數點位數) Then
                    ' The plot uses the move time computed by Cal_PTP2, not an input.
                    Call Plot_PTP(P2_Chart, P2_MS.Text, P2_MDT.Text, P2_Res_MVT.Text)
                    Call CompareMotor(DG_IL, P2_Res_MaxF.Text, P2_Res_ContF.Text, P2_Res_MaxV.Text, txtDVP.Text, txtDPC.Text, txtDRC.Text, 小數點位數)
                    Call CompareMotor(DG_IR, P2_Res_MaxF.Text, P2_Res_ContF.Text, P2_Res_MaxV.Text, txtDVP.Text, txtDPC.Text, txtDRC.Text, 小數點位數)
                    Call Cal_AllRegan()
                Else
                    P2_MFreq.BackColor = Color.Red
                    P2_MDT.BackColor = Color.Red
                End If
            End If
        End If
    End Sub

    Private Function Cal_PTP2(ByVal Load As Single, ByVal Stroke As Single, ByVal DT As Single, ByVal Freq As Single, ByRef Safety As Single, ByVal Friction As Single, ByVal NoF As UInteger, ByVal 小數點 As Integer) As Boolean

        ' A period holds two moves and two dwells, so one move takes half the period minus the
        ' dwell; e.g. 1 Hz with DT 0.1 gives 0.4.
        Dim MovT As Single = 1 / (2 * Freq) - DT

        ' A zero or negative value means the dwell fills the half period. The caller then marks
        ' both frequency and dwell red.
        If MovT <= 0 Then Return False

        Dim Acc As Single = (4 * Stroke) / MovT / MovT
        Dim AccT As Single = MovT / 2
        Dim AccForce As Single = Load * Acc + Friction
        Dim DeceForce As Single = Load * Acc - Friction
        Dim ContF_SQU1 As Single = ((AccForce ^ 2) * (AccT))
        Dim ContF_SQU2 As Single = ((DeceForce ^ 2) * (AccT))
        Dim ContForce As Single = (((ContF_SQU1 + ContF_SQU2)) / (MovT + DT)) ^ 0.5 * Safety / NoF

        P2_Res_AccT.Text = Round(AccT, 小數點)
        P2_Res_Acc.Text = Round(Acc, 小數點)
        P2_Res_MaxV.Text = Round(Stroke * 2 / MovT, 小數點)
        P2_Res_MaxF.Text = Round((Acc * Load + Friction) * Safety / NoF, 小數點)
        P2_Res_ContF.Text = Round(ContForce, 小數點)
        P2_Res_MVT.Text = Round(MovT, 小數點)

        ' Stores the safety factor in the form field SafetyToDivid.
        SafetyToDivid = Safety

        Return True
    End Function
#End Region

#Region "PTP3"

    Private Sub P3_MS_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles P3_MNof.KeyDown, P3_MFF.KeyDown, P3_MSF.KeyDown, P3_MAcc.KeyDown, P3_MDT.KeyDown, P3_ML.KeyDown, P3_MS.KeyDown
        TxtLim.Delete_KeyDown(sender, e, True)
    End Sub

    Private Sub P3_MS_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles P3_MS.KeyPress, P3_ML.KeyPress, P3_MDT.KeyPress, P3_MAcc.KeyPress, P3_MFF.KeyPress, P3_MSF.KeyPress, P3_MNof.KeyPress
        TxtLim.KeyPress(sender, e, False, True, True)
        If e.KeyChar = Chr(13) Then
            If Not TxtLim.CheckNullZero(sender, False, True) Then Exit Sub

            ' A zero acceleration makes the calculation stop with no red marking, unlike the other
            ' tabs.
            If P3_MAcc.Text = 0 Then Exit Sub

            TxtLim.TextWhite(P3_Panel)
            Call Cal_PTP3(P3_ML.Text, P3_MS.Text, P3_MDT.Text, P3_MAcc.Text, P3_MSF.Text, P3_MFF.Text, P3_MNof.Text, 小數點位數)
            Call Plot_PTP(P3_Chart, P3_MS.Text, P3_MDT.Text, P3_Res_MVT.Text)
            Call CompareMotor(DG_IL, P3_Res_MaxF.Text, P3_Res_ContF.Text, P3_Res_MaxV.Text, txtDVP.Text, txtDPC.Text, txtDRC.Text, 小數點位數)
            Call CompareMotor(DG_IR, P3_Res_MaxF.Text, P3_Res_ContF.Text, P3_Res_MaxV.Text, txtDVP.Text, txtDPC.Text, txtDRC.Text, 小數點位數)
            Call Cal_AllRegan()
        End If
    End Sub

    Private Sub Cal_PTP3(ByVal Load As Single, ByVal Stroke As Single, ByVal DT As Single, ByVal Acc As Single, ByRef Safety As Single, ByVal Friction As Single, ByVal NoF As UInteger, ByVal 小數點 As Integer)
        ' Half the stroke is covered while accelerating, S/2 = ½·A·t², so t = √(S/A); e.g. S =
        ' 0.2, A = 5 gives 0.2, and the move time is 0.4.
        Dim AccT As Single = Sqrt(Stroke / Acc)
        Dim MovT As Single = 2 * AccT
        Dim AccForce As Single = Load * Acc + Friction
        Dim DeceForce As Single = Load * Acc - Friction
        Dim ContF_SQU1 As Single = (AccForce ^ 2) * (AccT)
        Dim ContF_SQU2 As Single = (DeceForce ^ 2) * (AccT)
        Dim ContForce As Single = ((ContF_SQU1 + ContF_SQU2) / (MovT + DT)) ^ 0.5 * Safety / NoF

        P3_Res_AccT.Text = Round(AccT, 小數點)
        ' This equals A·AccT, the velocity at the midpoint of the triangular profile.
        P3_Res_MaxV.Text = Round(Stroke * 2 / MovT, 小數點)
        P3_Res_MaxF.Text = Round((Acc * Load + Friction) * Safety / NoF, 小數點)
        P3_Res_ContF.Text = Round(ContForce, 小數點)
        P3_Res_CycT.Text = Round(2 * (DT + MovT), 小數點)
        P3_Res_MVT.Text = Round(MovT, 小數點)

        SafetyToDivid = Safety
    End Sub

#End Region

#Region "Curise1"
    Private Sub C1_MS_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles C1_MS.KeyDown, C1_MNof.KeyDown, C1_MFF.KeyDown, C1_MSF.KeyDown, C1_MAcc.KeyDown, C1_MVT.KeyDown, C1_MDT.KeyDown, C1_ML.KeyDown
        TxtLim.Delete_KeyDown(sender, e, True)
    End Sub

    Private Sub C1_MS_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles C1_MS.KeyPress, C1_ML.KeyPress, C1_MVT.KeyPress, C1_MAcc.KeyPress, C1_MNof.KeyPress, C1_MFF.KeyPress, C1_MSF.KeyPress, C1_MDT.KeyPress
        TxtLim.KeyPress(sender, e, False, True, True)
        If e.KeyChar = Chr(13) Then
            If Not TxtLim.CheckNullZero(sender, False, True) Then Exit Sub

            ' The tab is rejected only when both acceleration and move time are zero; the other
            ' failing cases come back from Cal_Cruise1.
            If C1_MAcc.Text = 0 AndAlso C1_MVT.Text = 0 Then
                C1_MAcc.BackColor = Color.Red
                C1_MVT.BackColor = Color.Red
                Exit Sub
            Else
                TxtLim.TextWhite(C1_Panel)
            End If

            ' On failure both acceleration and move time are marked red, since only a change to
            ' one of them can give a valid profile.
            If Cal_Cruise1(C1_ML.Text, C1_MS.Text, C1_MDT.Text, C1_MVT.Text, C1_MAcc.Text, C1_MSF.Text, C1_MFF.Text, C1_MNof.Text, 小數點位數) Then
                Plot_Curise(C1_Chart, C1_MAcc.Text, C1_Res_AccT.Text, C1_MDT.Text, C1_Res_CT.Text)
                Call CompareMotor(DG_IL, C1_Res_MaxF.Text, C1_Res_ContF.Text, C1_Res_MaxV.Text, txtDVP.Text, txtDPC.Text, txtDRC.Text, 小數點位數)
                Call CompareMotor(DG_IR, C1_Res_MaxF.Text, C1_Res_ContF.Text, C1_Res_MaxV.Text, txtDVP.Text, txtDPC.Text, txtDRC.Text, 小數點位數)
                Call Cal_AllRegan()
            Else
                C1_MAcc.BackColor = Color.Red
                C1_MVT.BackColor = Color.Red
            End If

        End If
    End Sub

    ''' <summary>
    ''' Trapezoidal move over a fixed move time and acceleration: accelerate, cruise at constant
    ''' velocity, then decelerate for the same time.
    ''' </summary>
    Private Function Cal_Cruise1(ByVal Load As Single, ByVal Stroke As Single, ByVal DT As Single, ByVal MVT As Single, ByVal Acc As Single, ByRef Safety As Single, ByVal Friction As Single, ByVal NoF As UInteger, ByVal 小數點 As Integer) As Boolean
        Dim AccT As Single
        ' Strokes of ½·A·T² or more are rejected. Strokes below that but above A·T²/4 make the
        ' square root below negative, and the resulting NaN is rejected too.
        If Stroke < 0.5 * Acc * MVT ^ 2 Then
            ' Smaller root of A·t·(T − t) = S; e.g. T = 1, A = 2, S = 0.3 gives (1 − √0.4)/2 ≈
            ' 0.184, then cruise time ≈ 0.632 and peak velocity ≈ 0.368.
            AccT = (MVT - Sqrt(MVT ^ 2 - 4 * Stroke / Acc)) / 2
            If Single.IsNaN(AccT) Then Return False
        Else
            Return False
        End If

        Dim CruiseT As Single = MVT - 2 * AccT
        Dim MaxV As Single = AccT * Acc
        Dim MaxForce As Single = (Load * Acc + Friction) * Safety / NoF
        Dim AccForce As Single = Load * Acc + Friction
        Dim DeceForce As Single = Load * Acc - Friction
        ' While cruising there is no acceleration, so friction is the only force and contributes
        ' to RMS over the cruise time.
        Dim CruiseForce As Single = Friction
        Dim ContF_SQU1 As Single = ((AccForce ^ 2) * (AccT))
        Dim ContF_SQU2 As Single = ((DeceForce ^ 2) * (AccT))
        Dim ContF_SQU3 As Single = ((CruiseForce ^ 2)) * (CruiseT)
        Dim ContForce_Tmp As Single = Sqrt((ContF_SQU1 + ContF_SQU2 + ContF_SQU3) / (MVT + DT))
        Dim ContForce As Single = ContForce_Tmp * Safety / NoF
        Dim CycT As Single = 2 * (MVT + DT)
        ' Distance covered at constant velocity; the example above gives ≈ 0.368 · 0.632 ≈ 0.233.
        Dim CruiseS As Single = MaxV * CruiseT

        C1_Res_CS.Text = Round(CruiseS, 小數點)
        C1_Res_CT.Text = Round(CruiseT, 小數點)
        C1_Res_AccT.Text = Round(AccT, 小數點)
        C1_Res_MaxV.Text = Round(MaxV, 小數點)
        C1_Res_MaxF.Text = Round(MaxForce, 小數點)
        C1_Res_ContF.Text = Round(ContForce, 小數點)
        C1_Res_CycT.Text = Round(CycT, 小數點)

        SafetyToDivid = Safety

        Return True

    End Function

#End Region

#Region "Cruise2"
    Private Sub C2_MS_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles C2_AccT.KeyDown, C2_MaxV.KeyDown, C2_MNof.KeyDown, C2_MFF.KeyDown, C2_MSF.KeyDown, C2_MDT.KeyDown, C2_ML.KeyDown, C2_MS.KeyDown
        TxtLim.Delete_KeyDown(sender, e, True)
    End Sub

    Private Sub C2_MS_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles C2_AccT.KeyPress, C2_MaxV.KeyPress, C2_MNof.KeyPress, C2_MFF.KeyPress, C2_MSF.KeyPress, C2_MDT.KeyPress, C2_ML.KeyPress, C2_MS.KeyPress
        TxtLim.KeyPress(sender, e, False, True, True)
        If e.KeyChar = Chr(13) Then
            If Not TxtLim.CheckNullZero(sender, False, True) Then Exit Sub

            ' Both acceleration time and peak velocity are needed, so the tab is rejected if
            ' either is zero.
            If C2_AccT.Text = 0 OrElse C2_MaxV.Text = 0 Then
                C2_AccT.BackColor = Color.Red
                C2_MaxV.BackColor = Color.Red
                Exit Sub
            Else
                TxtLim.TextWhite(C2_Panel)
            End If

            ' The plot takes the result boxes C2_Res_Acc and C2_Res_CT, while CompareMotor takes
            ' the entered C2_MaxV directly because peak velocity is an input on this tab.
            If Cal_Cruise2(C2_ML.Text, C2_MS.Text, C2_MDT.Text, C2_AccT.Text, C2_MaxV.Text, C2_MSF.Text, C2_MFF.Text, C2_MNof.Text, 小數點位數) Then
                Plot_Curise(C2_Chart, C2_Res_Acc.Text, C2_AccT.Text, C2_MDT.Text, C2_Res_CT.Text)
                Call CompareMotor(DG_IL, C2_Res_MaxF.Text, C2_Res_ContF.Text, C2_MaxV.Text, txtDVP.Text, txtDPC.Text, txtDRC.Text, 小數點位數)
                Call CompareMotor(DG_IR, C2_Res_MaxF.Text, C2_Res_ContF.Text, C2_MaxV.Text, txtDVP.Text, txtDPC.Text, txtDRC.Text, 小數點位數)
                Call Cal_AllRegan()
            Else
                C2_AccT.BackColor = Color.Red
                C2_MaxV.BackColor = Color.Red
            End If
        End If
    End Sub

#End Region

End Class
