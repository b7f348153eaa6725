' Plots motion profiles on charts, colours and filters the OK/NG result row of the two grids,
' captures the window for saving, and handles a few menu and close events of the form. 資料屬性
' indexes grid rows and 運動條件 indexes tabs, so both must track the layout they index. Tool5_Click
' and SaveFileDialog1_FileOk share Pic: it is saved inside ShowDialog and disposed only after
' ShowDialog returns.
Imports System.Windows.Forms.DataVisualization.Charting
Partial Public Class LM_Size
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Members after Last reuse earlier values, so Kf equals ForceConstant, 5; an unvalued member
    ''' added after them would take 14 and clash with Temperature, so new rows go before Last.
    ''' </summary>
    Public Enum 資料屬性
        Winding            '0
        PeakForce          '1
        ContinuousForce    '2
        PeakCurrent        '3
        ContinuousCurrent  '4
        ForceConstant      '5
        PeakCurrentInLinearRange '6
        Resist             '7
        Induct             '8
        BEMF               '9
        Mass               '10 Rotor + Coil
        PolePitch          '11
        ThermalResistant   '12
        AttractionForce    '13
        Temperature        '14

        Req_PeakCur        '15
        Req_ContCur        '16
        Req_Voltage        '17

        Result_PeakForce   '18
        Result_ContForce   '19
        Result_PeakCur     '20
        Result_ContCur     '21
        Result_Voltage     '22

        Result             '23
        Min_Power          '24 Power  P = R*Ipeak^2 ,  R = ohm/m
        Min_Resist         '25 = ohm/m

        Last               '26

        ' The names ADD_DG_IR uses for the same rows.
        Peak_Force = PeakForce
        Cont_Force = ContinuousForce
        Peak_Current = PeakCurrent
        Cont_Current = ContinuousCurrent
        Kf = ForceConstant
        Lin_Range_PC = PeakCurrentInLinearRange
        Resistant = Resist
        Inductant = Induct
        Pole_Pitch = PolePitch
        Max_T_Resist = ThermalResistant
        Attraction_Force = AttractionForce
    End Enum

    Public Enum 運動條件
        PTP1
        PTP2
        PTP3
        Cur1
        Cur2
        Ver
    End Enum

    ''' <summary>
    ''' Triangular out-and-back profile whose triangle area, half of MoveT times 2 * Stroke / MoveT,
    ''' equals Stroke; T(0) and S(0) stay 0. Stroke 0.1, MoveT 0.2, DT 0.1 give peak 1 at times 0,
    ''' 0.05, 0.15, 0.25, 0.35, 0.45, 0.55, 0.6; a MoveT of 0 gives an infinite or NaN peak rather
    ''' than an exception.
    ''' </summary>
    Friend Shared Sub Plot_PTP(ByRef Chart As DataVisualization.Charting.Chart, Stroke As Single, DT As Single, MoveT As Single) 'PTP曲線
        Dim T(0 To 7), S(0 To 7) As Single
        T(1) = DT / 2 : S(1) = 0
        T(2) = MoveT / 2 + DT / 2 : S(2) = 2 * Stroke / MoveT
        T(3) = MoveT + DT / 2 : S(3) = 0
        T(4) = MoveT + 1.5 * DT : S(4) = 0
        T(5) = 1.5 * MoveT + 1.5 * DT : S(5) = -2 * Stroke / MoveT
        T(6) = 2 * MoveT + 1.5 * DT : S(6) = 0
        T(7) = 2 * MoveT + 2 * DT : S(7) = 0

        Chart.Series(0).Points.DataBindXY(T, S)
    End Sub

    ''' <summary>
    ''' Trapezoid up to Acc * AccT, held for CT, then the mirrored negative one after a DT pause.
    ''' End time is 2*DT + 4*AccT + 2*CT: Acc 10, AccT 0.1, DT 0.2, CT 0.3 give plateau 1 and end
    ''' 1.4.
    ''' </summary>
    Friend Shared Sub Plot_Curise(ByVal Chart As DataVisualization.Charting.Chart, ByVal Acc As Single, ByVal AccT As Single, ByVal DT As Single, ByVal CT As Single) '定速曲線
        Dim T(0 To 9), S(0 To 9) As Single
        T(0) = 0 : S(0) = 0
        T(1) = T(0) + DT / 2 : S(1) = 0
        T(2) = T(1) + AccT : S(2) = AccT * Acc
        T(3) = T(2) + CT : S(3) = AccT * Acc
        T(4) = T(3) + AccT : S(4) = 0
        T(5) = T(4) + DT : S(5) = 0
        T(6) = T(5) + AccT : S(6) = -AccT * Acc
        T(7) = T(6) + CT : S(7) = -AccT * Acc
        T(8) = T(7) + AccT : S(8) = 0
        T(9) = T(8) + DT / 2 : S(9) = 0
        Chart.Series(0).Points.DataBindXY(T, S)

    End Sub

    Private Sub ShowOK_NG(ByRef DG As DataGridView)
        ' Column 0 is skipped; any other value leaves the cell colour and column visibility as
        ' they were.
        For i = 1 To DG.ColumnCount - 1
            If DG.Rows(資料屬性.Result).Cells(i).Value = "OK" Then
                DG.Rows(資料屬性.Result).Cells(i).Style.BackColor = Color.Aqua
                DG.Columns(i).Visible = ShowOK.Checked

            ElseIf DG.Rows(資料屬性.Result).Cells(i).Value = "NG" Then
                DG.Rows(資料屬性.Result).Cells(i).Style.BackColor = Color.Red
                DG.Columns(i).Visible = ShowNG.Checked

            End If
        Next
        MasterMode(UserPassWord)
    End Sub

    Private Sub ShowOK_CheckedChanged(sender As Object, e As EventArgs) Handles ShowNG.CheckedChanged, ShowOK.CheckedChanged
        ' Ignores checkbox changes until Ini_flag is True, so setting up the checkboxes does not
        ' touch the grids.
        If Ini_flag = False Then Exit Sub
        ShowOK_NG(DG_IL)
        ShowOK_NG(DG_IR)
    End Sub

    Private Sub Tool5_Click(sender As Object, e As EventArgs) Handles Tool5.Click
        ' Pic must stay alive through ShowDialog because SaveFileDialog1_FileOk saves it there; a
        ' cancelled dialog simply discards it.
        Pic = TakeScreenShot(Me)
        SaveFileDialog1.ShowDialog()
        Pic.Dispose()
    End Sub
    ''' <summary>
    ''' The caller owns and must dispose the result; Control.Location is taken as the screen origin
    ''' of the copy.
    ''' </summary>
    Friend Shared Function TakeScreenShot(ByVal Control As Control) As Bitmap
        Dim Picture As New Bitmap(Control.Width,
                                  Control.Height)
        ' The window is copied from the screen where it stands: Mono's DrawToBitmap paints the form
        ' alone, without its controls.
        Using G As Graphics = Graphics.FromImage(Picture)
            G.CopyFromScreen(Control.Location, Point.Empty, Picture.Size)
        End Using
        Return Picture
    End Function
    Private Sub SaveFileDialog1_FileOk(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog1.FileOk
        Pic.Save(SaveFileDialog1.FileName)
    End Sub

    Private Sub TabKeyPressTrigger()
        ' Reruns the selected tab's key-press handler with an Enter key and a throwaway TextBox
        ' holding "1" as sender. 運動條件 follows the tab order.
        Dim e As New System.Windows.Forms.KeyPressEventArgs(ChrW(Keys.Enter))
        Dim Txt As New TextBox
        Txt.Text = "1"

        ' An index outside 運動條件, such as -1, matches no case and nothing runs.
        Select Case TabControl1.SelectedIndex
            Case 運動條件.PTP1
                PTP1_KeyPress(Txt, e)
            Case 運動條件.PTP2
                P2_MS_KeyPress(Txt, e)
            Case 運動條件.PTP3
                P3_MS_KeyPress(Txt, e)
            Case 運動條件.Cur1
                C1_MS_KeyPress(Txt, e)
            Case 運動條件.Cur2
                C2_MS_KeyPress(Txt, e)
            Case 運動條件.Ver
                V1_MS_KeyPress(Txt, e)
        End Select

    End Sub

    Private Sub LMsize_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        SelectMotorType.Close()
    End Sub

    Private Sub Tool_DataBase_Click(sender As System.Object, e As System.EventArgs) Handles Tool_DataBase.Click
        DB_Manager.ShowDialog()
    End Sub

End Class
