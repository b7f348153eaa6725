' Sizes a rotary axis for five motion profiles: three point-to-point (triangular) moves and two
' cruise (trapezoidal) moves. Each input group recalculates when Enter is pressed. Its handler
' validates the fields, then calls a Cal_ routine that turns the stroke from degrees into radians
' and derives acceleration time, peak speed, peak force and RMS (continuous) force. The routine
' writes the rounded results into result text boxes. The handler then reads those boxes back to
' plot the profile, to check it against the motors in DG_DD and DG_DR, and finally calls
' Cal_AllRegan, so the results must be written before anything reads them.
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class DD_Size
    Inherits System.Windows.Forms.Form

#Region "Move Type1: PTP type 1        V -->  T_move, Stroke, DT  " '----------------------------------------------------------------------------------------------------
    ''' <summary>
    ''' The move time is given directly. Nothing runs until Enter is pressed; other keys are only
    ''' passed to TxtLim.KeyPress.
    ''' </summary>
    Private Sub PTP1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles P1_MS.KeyPress, P1_ML.KeyPress, P1_MDT.KeyPress, P1_MVT.KeyPress, P1_MFF.KeyPress, P1_MSF.KeyPress
        Call TxtLim.KeyPress(sender, e, False, True, True)
        If e.KeyChar = Chr(13) Then
            If TxtLim.CheckNullZero(sender, , True) = False Then Exit Sub
            ' A zero move time is rejected here because Cal_PTP1 divides by MoveT twice. The field
            ' is marked red; otherwise the panel goes to TxtLim.TextWhite before the new
            ' calculation.
            If P1_MVT.Text = 0 Then P1_MVT.BackColor = Color.Red : Exit Sub : Else : Call TxtLim.TextWhite(P1_Panel)
            ' The .Text values are converted implicitly to Single for the parameters. Non-numeric
            ' text would throw here, and this handler has no Try.
            Call Cal_PTP1(P1_ML.Text, P1_MS.Text, P1_MDT.Text, P1_MVT.Text, P1_MSF.Text, P1_MFF.Text, 1, 小數點位數)
            Call Plot_PTP(P1_Chart, P1_MS.Text, P1_MDT.Text, P1_MVT.Text)
            ' MaxV is shown in rev/s, so it is multiplied by 2π to give rad/s again. The value
            ' passed on is the rounded one from the result box.
            Call CompareMotor(DG_DD, P1_Res_MaxF.Text, P1_Res_ContF.Text, P1_Res_MaxV.Text * 2 * Math.PI, txtDVP.Text, txtDPC.Text, txtDRC.Text, 小數點位數)
            Call CompareMotor(DG_DR, P1_Res_MaxF.Text, P1_Res_ContF.Text, P1_Res_MaxV.Text * 2 * Math.PI, txtDVP.Text, txtDPC.Text, txtDRC.Text, 小數點位數)
            Call Cal_AllRegan()
        End If
    End Sub
    ''' <summary>
    ''' Triangular profile: the axis accelerates for half the move time and decelerates for the
    ''' other half, then dwells for DT. Each result box is in revolutions, with the number of
    ''' decimals given by 小數點.
    ''' </summary>
    Private Sub Cal_PTP1(ByVal Load As Single, ByVal Stroke As Single, ByVal DT As Single, ByVal MoveT As Single, ByRef Safety As Single, ByVal Friction As Single, ByVal NoF As UInt32, ByVal 小數點 As Integer)
        '=====================================================================================================================
        Stroke = Stroke * PI / 180
        ' Half the stroke is covered during each half of the move, so S/2 = ½·Acc·(T/2)², which
        ' gives Acc = 4S/T². Example: 90° = 1.5708 rad in 0.5 s gives 25.13 rad/s², shown as 4
        ' rev/s².
        Dim Acc As Single = 4 * Stroke / MoveT / MoveT
        Dim AccT As Single = MoveT / 2
        ' The acceleration phase needs Load·Acc plus friction, and the deceleration phase needs
        ' Load·Acc minus friction. Each squared force is weighted by its duration so an RMS value
        ' can be taken.
        Dim F1 As Single = ((Load * Acc + Friction) ^ 2 * AccT)
        Dim F2 As Single = ((Load * Acc - Friction) ^ 2 * AccT)
        ' RMS over one move plus its dwell: the squared-force sum is divided by MoveT + DT and the
        ' square root is taken. The result is then scaled by Safety and divided by NoF, which
        ' callers pass as 1.
        Dim ContF As Single = ((F1 + F2) / (MoveT + DT)) ^ 0.5 * Safety / NoF
        'MoveType
        P1_Res_AccT.Text = Math.Round(AccT, 小數點)
        P1_Res_Acc.Text = Math.Round(Acc / 2 / Math.PI, 小數點)
        ' The peak speed of a triangle is twice the average speed, 2S/T. For 1.5708 rad in 0.5 s
        ' that is 6.283 rad/s, shown as 1 rev/s.
        P1_Res_MaxV.Text = Math.Round(2 * Stroke / MoveT / 2 / Math.PI, 小數點)
        P1_Res_MaxF.Text = Math.Round((Acc * Load + Friction) * Safety / NoF, 小數點)
        P1_Res_ContF.Text = Math.Round(ContF, 小數點)
        ' One cycle is the move out, a dwell, the move back and a second dwell. For example, 0.5 s
        ' moves with 0.1 s dwells give 1.2 s.
        P1_Res_CycT.Text = Math.Round(2 * (DT + MoveT), 小數點)
    End Sub

#End Region

#Region "Move Type2: PTP type 2        V -->  Freq, Stroke, DT  " '----------------------------------------------------------------------------------------------------
    Private Sub PTP2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles P2_MS.KeyDown, P2_ML.KeyDown, P2_MDT.KeyDown, P2_MFreq.KeyDown, P2_MFF.KeyDown, P2_MSF.KeyDown
        Call TxtLim.Delete_KeyDown(sender, e, True)
    End Sub
    Private Sub P2_MS_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles P2_MS.KeyPress, P2_ML.KeyPress, P2_MDT.KeyPress, P2_MFreq.KeyPress, P2_MFF.KeyPress, P2_MSF.KeyPress
        Call TxtLim.KeyPress(sender, e, , True, True)
        If e.KeyChar = Chr(13) Then
            If TxtLim.CheckNullZero(sender, , True) = False Then Exit Sub
            ' A zero frequency is rejected before Cal_PTP2 computes 1/Freq.
            If P2_MFreq.Text = 0 Then P2_MFreq.BackColor = Color.Red : Exit Sub
            Try
                Call TxtLim.TextWhite(P2_Panel)
                ' Any exception inside this Try, including a failed text-to-number conversion,
                ' ends up in the Catch. There both the frequency and dwell fields are marked red.
                Dim Check As Boolean = Cal_PTP2(P2_ML.Text, P2_MS.Text, P2_MDT.Text, P2_MFreq.Text, P2_MSF.Text, P2_MFF.Text, 1, 小數點位數)
                If Check = True Then
                    ' The move time is a computed result here, so the plot reads it from
                    ' P2_Res_MVT after Cal_PTP2 has filled it in.
                    Call Plot_PTP(P2_Chart, P2_MS.Text, P2_MDT.Text, P2_Res_MVT.Text)
                    Call CompareMotor(DG_DD, P2_Res_MaxF.Text, P2_Res_ContF.Text, P2_Res_MaxV.Text * 2 * Math.PI, txtDVP.Text, txtDPC.Text, txtDRC.Text, 小數點位數)
                    Call CompareMotor(DG_DR, P2_Res_MaxF.Text, P2_Res_ContF.Text, P2_Res_MaxV.Text * 2 * Math.PI, txtDVP.Text, txtDPC.Text, txtDRC.Text, 小數點位數)
                    Call Cal_AllRegan()
                Else
                    ' Cal_PTP2 returned False, meaning the dwell uses up the whole half period.
                    P2_MFreq.BackColor = Color.Red : P2_MDT.BackColor = Color.Red : Exit Sub
                End If
            Catch ex As Exception
                P2_MFreq.BackColor = Color.Red : P2_MDT.BackColor = Color.Red : Exit Sub
            End Try
        End If
    End Sub
    ''' <summary>
    ''' The move time comes from the frequency: each half period holds one move and one dwell. The
    ''' function returns False, and writes nothing, when no time is left for the move.
    ''' </summary>
    Private Function Cal_PTP2(ByVal Load As Single, ByVal Stroke As Single, ByVal DT As Single, ByVal Freq As Single, ByRef Safety As Single, ByVal Friction As Single, ByVal NoF As UInt32, ByVal 小數點 As Integer) As Boolean
        '=====================================================================================================================
        Dim TimeT As Single = 1 / Freq / 2 - DT
        ' Example: 1 Hz with DT 0.1 s leaves 0.5 − 0.1 = 0.4 s for the move. With DT of 0.5 s or
        ' more, the move time is zero or negative.
        If TimeT <= 0 Then
            Return False
        Else
            Stroke = Stroke * PI / 180
            Dim Acc As Single = 4 * Stroke / TimeT / TimeT
            Dim AccT As Single = TimeT / 2
            Dim F1 As Single = ((Load * Acc + Friction) ^ 2 * AccT)
            Dim F2 As Single = ((Load * Acc - Friction) ^ 2 * AccT)
            Dim ContF As Single = ((F1 + F2) / (TimeT + DT)) ^ 0.5 * Safety / NoF
            'MoveType
            P2_Res_AccT.Text = Math.Round(AccT, 小數點)
            P2_Res_Acc.Text = Math.Round(Acc / 2 / Math.PI, 小數點)
            ' The formulas match Cal_PTP1 with TimeT in place of MoveT. No cycle time is written
            ' because the cycle is 1/Freq by definition.
            P2_Res_MaxV.Text = Math.Round(2 * Stroke / TimeT / 2 / Math.PI, 小數點)
            P2_Res_MaxF.Text = Math.Round((Acc * Load + Friction) * Safety / NoF, 小數點)
            P2_Res_ContF.Text = Math.Round(ContF, 小數點)
            P2_Res_MVT.Text = Math.Round(TimeT, 小數點)
            Return True
        End If

    End Function

#End Region

#Region "Move Type3: PTP type 3        V -->  Acc, Stroke, DT  " '----------------------------------------------------------------------------------------------------
    Private Sub P3_MS_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles P3_MS.KeyDown, P3_ML.KeyDown, P3_MDT.KeyDown, P3_MAcc.KeyDown, P3_MFF.KeyDown, P3_MSF.KeyDown
        Call TxtLim.Delete_KeyDown(sender, e, True)
    End Sub
    Private Sub P3_MS_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles P3_MS.KeyPress, P3_ML.KeyPress, P3_MAcc.KeyPress, P3_MDT.KeyPress, P3_MFF.KeyPress, P3_MSF.KeyPress
        Call TxtLim.KeyPress(sender, e, , True, True)
        If e.KeyChar = Chr(13) Then
            If TxtLim.CheckNullZero(sender, , True) = False Then Exit Sub
            ' Zero acceleration stops the calculation without marking the field red, unlike the
            ' other move types.
            If P3_MAcc.Text = 0 Then Exit Sub Else : Call TxtLim.TextWhite(P3_Panel)
            ' The acceleration is entered in rev/s² and turned into rad/s² for Cal_PTP3.
            Call Cal_PTP3(P3_ML.Text, P3_MS.Text, P3_MDT.Text, P3_MAcc.Text * 2 * Math.PI, P3_MSF.Text, P3_MFF.Text, 1, 小數點位數)
            Call Plot_PTP(P3_Chart, P3_MS.Text, P3_MDT.Text, P3_Res_MVT.Text)
            Call CompareMotor(DG_DD, P3_Res_MaxF.Text, P3_Res_ContF.Text, P3_Res_MaxV.Text * 2 * Math.PI, txtDVP.Text, txtDPC.Text, txtDRC.Text, 小數點位數)
            Call CompareMotor(DG_DR, P3_Res_MaxF.Text, P3_Res_ContF.Text, P3_Res_MaxV.Text * 2 * Math.PI, txtDVP.Text, txtDPC.Text, txtDRC.Text, 小數點位數)
            Call Cal_AllRegan()
        End If
    End Sub
    ''' <summary>
    ''' Triangular profile with the acceleration given; the move time is derived from it. Example:
    ''' 90° with 1 rev/s² (6.283 rad/s²) gives AccT 0.5 s, MVT 1.0 s and a peak of 0.5 rev/s.
    ''' </summary>
    Private Sub Cal_PTP3(ByVal Load As Single, ByVal Stroke As Single, ByVal DT As Single, ByVal Acc As Single, ByRef Safety As Single, ByVal Friction As Single, ByVal NoF As UInt32, ByVal 小數點 As Integer)
        '=====================================================================================================================
        Stroke = Stroke * PI / 180
        ' Each half covers S/2 = ½·Acc·AccT², so AccT = √(S/Acc).
        Dim AccT As Single = Math.Sqrt(Stroke / Acc)
        Dim MVT As Single = AccT * 2
        Dim F1 As Single = ((Load * Acc + Friction) ^ 2 * AccT)
        Dim F2 As Single = ((Load * Acc - Friction) ^ 2 * AccT)
        ' The RMS force is found the same way as in PTP type 1, using the derived move time.
        Dim ContF As Single = ((F1 + F2) / ((MVT) + DT)) ^ 0.5 * Safety / NoF
        'MoveType
        P3_Res_AccT.Text = Math.Round(AccT, 小數點)
        P3_Res_MaxV.Text = Math.Round(2 * Stroke / MVT / 2 / Math.PI, 小數點)
        P3_Res_MaxF.Text = Math.Round((Acc * Load + Friction) * Safety / NoF, 小數點)
        P3_Res_ContF.Text = Math.Round(ContF, 小數點)
        P3_Res_CycT.Text = Math.Round(2 * (DT + MVT), 小數點)
        P3_Res_MVT.Text = Math.Round(MVT, 小數點)
    End Sub

#End Region

#Region "Move Type4: Cruise type 1        Acc -->  MVT, Stroke, DT  " '----------------------------------------------------------------------------------------------------
    Private Sub C1_MS_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles C1_MS.KeyDown, C1_ML.KeyDown, C1_MDT.KeyDown, C1_MVT.KeyDown, C1_MAcc.KeyDown, C1_MFF.KeyDown, C1_MSF.KeyDown
        Call TxtLim.Delete_KeyDown(sender, e, True)
    End Sub
    Private Sub C1_MS_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles C1_MS.KeyPress, C1_ML.KeyPress, C1_MDT.KeyPress, C1_MVT.KeyPress, C1_MAcc.KeyPress, C1_MFF.KeyPress, C1_MSF.KeyPress
        Call TxtLim.KeyPress(sender, e, , True, True)
        If e.KeyChar = Chr(13) Then
            If TxtLim.CheckNullZero(sender, , True) = False Then Exit Sub
            ' The inputs are rejected only when both acceleration and move time are zero. A zero
            ' in just one of them goes on to Cal_Cruise1, which then returns False.
            If C1_MAcc.Text = 0 AndAlso C1_MVT.Text = 0 Then C1_MAcc.BackColor = Color.Red : C1_MVT.BackColor = Color.Red : Exit Sub : Else : Call TxtLim.TextWhite(C1_Panel)
            Dim Check As Boolean = Cal_Cruise1(C1_ML.Text, C1_MS.Text, C1_MDT.Text, C1_MVT.Text, C1_MAcc.Text * 2 * Math.PI, C1_MSF.Text, C1_MFF.Text, 1, 小數點位數)
            If Check = True Then
                ' Cal_Cruise1 does not write the acceleration to any result box, so it is
                ' converted again from the input field for the plot.
                Dim Acc As Single = C1_MAcc.Text * 2 * Math.PI
                Call Plot_Curise(C1_Chart, Acc, C1_Res_AccT.Text, C1_MDT.Text, C1_Res_CT.Text)
                Call CompareMotor(DG_DD, C1_Res_MaxF.Text, C1_Res_ContF.Text, C1_Res_MaxV.Text * 2 * Math.PI, txtDVP.Text, txtDPC.Text, txtDRC.Text, 小數點位數)
                Call CompareMotor(DG_DR, C1_Res_MaxF.Text, C1_Res_ContF.Text, C1_Res_MaxV.Text * 2 * Math.PI, txtDVP.Text, txtDPC.Text, txtDRC.Text, 小數點位數)
                Call Cal_AllRegan()
            Else
                C1_MAcc.BackColor = Color.Red : C1_MVT.BackColor = Color.Red : Exit Sub
            End If
        End If
    End Sub
    ''' <summary>
    ''' Trapezoidal profile with the move time and acceleration given. The function solves for the
    ''' acceleration time, so the remaining time is spent at constant speed. It returns False when
    ''' no real solution exists.
    ''' </summary>
    Private Function Cal_Cruise1(ByVal Load As Single, ByVal Stroke As Single, ByVal DT As Single, ByVal MVT As Single, ByVal Acc As Single, ByRef Safety As Single, ByVal Friction As Single, ByVal NoF As UInt32, ByVal 小數點 As Integer) As Boolean
        '=====================================================================================================================
        Stroke = Stroke * PI / 180
        Dim AccT As Single
        ' The stroke of a trapezoid is Acc·t·(MVT − t). Solving that for t gives a real root only
        ' when MVT² ≥ 4·Stroke/Acc. This test is looser, so the NaN check below catches the
        ' remaining cases, where Math.Sqrt gets a negative value.
        If Stroke < 0.5 * Acc * MVT ^ 2 Then
            ' The smaller root is taken so that the acceleration time stays within half the move
            ' time. Example: 1.5708 rad, 6.283 rad/s², MVT 1.5 s gives (1.5 − √1.25)/2 = 0.191 s.
            AccT = (MVT - Math.Sqrt(MVT ^ 2 - 4 * Stroke / Acc)) / 2
            If Single.IsNaN(AccT) Then Return False
        Else
            Return False
        End If
        ' Example: 1.5 − 2·0.191 leaves 1.118 s at constant speed.
        Dim TCT As Single = MVT - AccT * 2              'Total Const velocity time
        ' The peak speed in rad/s, which also gives the cruise distance.
        Dim MaxV As Single = AccT * Acc
        Dim MaxTq As Single = (Load * Acc + Friction) * Safety / NoF
        Dim F1 As Single = ((Load * Acc + Friction) ^ 2 * AccT)
        Dim F2 As Single = ((Load * Acc - Friction) ^ 2 * AccT)
        ' While cruising, only friction acts, so this phase adds friction² times the cruise time
        ' to the RMS sum.
        Dim F3 As Single = (Friction ^ 2 * TCT)
        Dim Fc As Single = Math.Sqrt((F1 + F2 + F3) / (MVT + DT))
        Dim ContF As Single = Fc * Safety / NoF
        Dim CycT As Single = 2 * (MVT + DT)
        ' Example: 1.2 rad/s for 1.118 s is 1.342 rad, shown as 0.214 rev.
        Dim CS As Single = MaxV * TCT

        'MoveType
        C1_Res_CS.Text = Math.Round(CS / 2 / Math.PI, 小數點)
        C1_Res_CT.Text = Math.Round(TCT, 小數點)
        C1_Res_AccT.Text = Math.Round(AccT, 小數點)
        C1_Res_MaxV.Text = Math.Round(MaxV / 2 / Math.PI, 小數點)
        C1_Res_MaxF.Text = Math.Round(MaxTq, 小數點)
        C1_Res_ContF.Text = Math.Round(ContF, 小數點)
        C1_Res_CycT.Text = Math.Round(CycT, 小數點)
        Return True

    End Function

#End Region

#Region "Move Type5: Cruise type 2        Acc -->  AccT, Stroke, DT  " '----------------------------------------------------------------------------------------------------
    Private Sub C2_MS_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles C2_MS.KeyDown, C2_ML.KeyDown, C2_MDT.KeyDown, C2_AccT.KeyDown, C2_MaxV.KeyDown, C2_MFF.KeyDown, C2_MSF.KeyDown
        Call TxtLim.Delete_KeyDown(sender, e, True)
    End Sub
    Private Sub C2_MS_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles C2_MS.KeyPress, C2_ML.KeyPress, C2_MDT.KeyPress, C2_AccT.KeyPress, C2_MaxV.KeyPress, C2_MFF.KeyPress, C2_MSF.KeyPress
        Call TxtLim.KeyPress(sender, e, , True, True)
        If e.KeyChar = Chr(13) Then
            If TxtLim.CheckNullZero(sender, , True) = False Then Exit Sub
            ' The acceleration time and the maximum speed are both divisors in Cal_Cruise2, so a
            ' zero in either one is rejected.
            If C2_AccT.Text = 0 OrElse C2_MaxV.Text = 0 Then C2_AccT.BackColor = Color.Red : C2_MaxV.BackColor = Color.Red : Exit Sub : Else : Call TxtLim.TextWhite(C2_Panel)
            Dim Check As Boolean = Cal_Cruise2(C2_ML.Text, C2_MS.Text, C2_MDT.Text, C2_AccT.Text, C2_MaxV.Text * 2 * Math.PI, C2_MSF.Text, C2_MFF.Text, 1, 小數點位數)
            If Check = True Then
                ' The plot reads the acceleration back from its result box. That box holds a
                ' rounded value in rev/s², so it is multiplied by 2π here.
                Dim Acc As Single = C2_Res_Acc.Text * 2 * Math.PI
                Call Plot_Curise(C2_Chart, Acc, C2_AccT.Text, C2_MDT.Text, C2_Res_CT.Text)
                ' The maximum speed is an input in this mode, so the motor check reads it from
                ' C2_MaxV and not from a result box.
                Call CompareMotor(DG_DD, C2_Res_MaxF.Text, C2_Res_ContF.Text, C2_MaxV.Text * 2 * Math.PI, txtDVP.Text, txtDPC.Text, txtDRC.Text, 小數點位數)
                Call CompareMotor(DG_DR, C2_Res_MaxF.Text, C2_Res_ContF.Text, C2_MaxV.Text * 2 * Math.PI, txtDVP.Text, txtDPC.Text, txtDRC.Text, 小數點位數)
                Call Cal_AllRegan()
            Else
                C2_AccT.BackColor = Color.Red : C2_MaxV.BackColor = Color.Red : Exit Sub
            End If
        End If
    End Sub
    ''' <summary>
    ''' Trapezoidal profile with the acceleration time and peak speed given. The cruise time is
    ''' derived from them, and the function returns False when the stroke is too short to reach the
    ''' peak speed.
    ''' </summary>
    Private Function Cal_Cruise2(ByVal Load As Single, ByVal Stroke As Single, ByVal DT As Single, ByVal AccT As Single, ByVal MaxV As Single, ByRef Safety As Single, ByVal Friction As Single, ByVal NoF As UInt32, ByVal 小數點 As Integer) As Boolean

        '=====================================================================================================================
        Stroke = Stroke * PI / 180
        ' Example: 0.5 rev/s (3.1416 rad/s) reached in 0.2 s gives 15.708 rad/s², shown as 2.5
        ' rev/s².
        Dim Acc As Single = MaxV / AccT
        ' Together, acceleration and deceleration cover MaxV·AccT; the rest of the stroke is run
        ' at MaxV. Example: (1.5708 − 0.6283)/3.1416 = 0.3 s.
        Dim CoT As Single = (Stroke - MaxV * AccT) / MaxV
        ' A negative cruise time means accelerating up to MaxV would already overshoot the stroke.
        If CoT < 0 Then Return False
        ' Example: 0.2 + 0.2 + 0.3 = 0.7 s for one move.
        Dim MVT As Single = AccT * 2 + CoT
        Dim MaxTq As Single = (Load * Acc + Friction) * Safety / NoF
        Dim F1 As Single = ((Load * Acc + Friction) ^ 2 * AccT)
        Dim F2 As Single = ((Load * Acc - Friction) ^ 2 * AccT)
        Dim F3 As Single = (Friction ^ 2 * CoT)
        Dim Fc As Single = Math.Sqrt((F1 + F2 + F3) / (MVT + DT))
        Dim ContF As Single = Fc * Safety / NoF
        Dim CycT As Single = 2 * (MVT + DT)
        Dim CS As Single = MaxV * CoT

        ''MoveType
        C2_Res_CS.Text = Math.Round(CS / 2 / Math.PI, 小數點)
        C2_Res_CT.Text = Math.Round(CoT, 小數點)
        C2_Res_Acc.Text = Math.Round(Acc / 2 / Math.PI, 小數點)
        C2_Res_MVT.Text = Math.Round(MVT, 小數點)
        C2_Res_MaxF.Text = Math.Round(MaxTq, 小數點)
        C2_Res_ContF.Text = Math.Round(ContF, 小數點)
        C2_Res_CycT.Text = Math.Round(CycT, 小數點)
        Return True
    End Function
#End Region

#Region "Vertical mode input " '-------------------------------------------------------------

    ''' <summary>
    ''' The vertical-mode fields only pass key-down events to TxtLim.Delete_KeyDown, like the other
    ''' groups.
    ''' </summary>
    Private Sub V1_MS_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles V1_MCT.KeyDown, V1_MNof.KeyDown, V1_MS.KeyDown, V1_MDT.KeyDown, V1_ML.KeyDown, V1_MAngle.KeyDown, V1_MFF.KeyDown, V1_MSF.KeyDown
        Call TxtLim.Delete_KeyDown(sender, e, True)
    End Sub

#End Region


End Class
