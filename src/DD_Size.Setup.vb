' A motor-sizing form that lists catalogue data in two grids, DG_DD and DG_DR, with one column per
' motor winding and one row per 資料屬性 member. DD_Size_Load builds both grids from MD, maps the
' result textboxes and language menu, applies the starting language and removes some tab pages.
' Ini_flag is set only at the end of the load, so the language handler ignores any earlier events.
' MasterMode shows or hides the requirement and check rows, and the database tool, depending on
' the stored password; the password dialog raises ChageMode to call it. Row indexes everywhere are
' 資料屬性 values, so the enum order, 資料屬性表 and the grid rows must stay aligned.
Partial Public Class DD_Size
    Inherits System.Windows.Forms.Form

    Dim Ini_flag As Boolean = False
    ''' <summary>
    ''' Replaced by the constructor argument; ADD_DG and the other grid builders read motor tables
    ''' from it.
    ''' </summary>
    Dim MD As New MotorData
    Dim Tip As New Tiptool
    Dim Cal_Inertia As New DD_InertiaCal
    Dim Modul As New ModuleLocale2
    Dim TxtLim As New Text_Limit

    Dim 小數點位數 As Integer = 3
    Dim PI As Single = 3.1415927
    Dim SuprePassWord As String = "<MASTER_PASSWORD>"
    ''' <summary>
    ''' Captured when the form is created and used in DD_Size_Load as an index into langList, so its
    ''' value must lie between 0 and 4.
    ''' </summary>
    Dim InitialLang As main.LangType = main.Lang_now
    ''' <summary>
    ''' Filled by Set_LangSelect. Lang_CheckedChanged compares each slot index with the checked
    ''' item's Tag, so an item's Tag must equal its slot here.
    ''' </summary>
    Dim Lang_Select(4) As ToolStripMenuItem '語系選單
    ''' <summary>
    ''' Index-to-culture table, indexed by a language item's Tag in Lang_CheckedChanged and by
    ''' InitialLang at load.
    ''' </summary>
    Dim langList As New List(Of String) From {"en", "zh-TW", "zh-CN", "ja-JP", "de-DE"}

    ''' <summary>
    ''' Header text for rows 0 to 24, one entry per 資料屬性 member from Winding to Min_Resist in the
    ''' same order; Set_RowHeader and ClearDG_Result index it by enum value.
    ''' </summary>
    Dim 資料屬性表 As String() = {"Winding", "Peak Torque(Nm)", "Cont. Torque(Nm)", "Peak Current(Apk)", "Cont.Current(Apk)", "Torque Constant(Nm/Apk)", "Peak Current In Linear Range(Apk)", "Resistance(Ω)", "Inductance(mH)", "BEMF Constant(V/krpm)", _
                                  "Rotor Inertia(Kg*m^2)", "Poles", "Thermal Resistant(°C/W)", "Temperature(°C)", "Imax-rq(Apk)", "Icont-rq(Apk)", "V-rq(V)", "Check Peak Force", "Check Cont. Force", "Check Peak Current", _
                                  "Check Cont. Current", "Check Voltage", "Result", "Minimum External Power(W)", "Maximum External Resistance(Ω)"}


    ''' <summary>
    ''' Row indexes of the grids: Winding = 0 through Min_Resist = 24. The members after Min_Resist
    ''' are aliases that add no new rows.
    ''' </summary>
    Enum 資料屬性
        Winding
        Peak_force
        Cont_force
        Peak_current
        Cont_current
        F_Constant
        Peak_Current_In_Linear_Range
        Resist
        Inductance
        BEMF_constant
        Rotor_Inertia
        Poles
        Thermal_Resistant
        Temperature
        Imax_rq
        Icont_rq
        V_rq
        Check_Peak_Force
        Check_Cont_Force
        Check_Peak_Cur
        Check_Cont_Cur
        Check_Vtg
        Result
        Min_Power
        Min_Resist

        ' ----------------------------------------------------------------------------- Chart Enum
        ' 資料結構跟 Excel 相同
        '  0 Winding         1 Peak Force      2 Continuous Force    3 Peak Current       4 Continuous Current
        '  5 Force Constant  6 Peak current in linear range        7 Resist            8 Induct   (9 BEMF)
        ' 10 Mass           11 Pole Pitch     12 Thermal Resistant    13 Temp
        ' The same rows under the names LM_Size gives them. Last is one past Min_Resist; keep it
        ' the highest value when adding members.
        PeakForce = Peak_force
        ContinuousForce = Cont_force
        PeakCurrent = Peak_current
        ContinuousCurrent = Cont_current
        ForceConstant = F_Constant
        PeakCurrentInLinearRange = Peak_Current_In_Linear_Range
        Induct = Inductance
        BEMF = BEMF_constant
        Mass = Rotor_Inertia
        PolePitch = Poles
        ThermalResistant = Thermal_Resistant
        Req_PeakCur = Imax_rq
        Req_ContCur = Icont_rq
        Req_Voltage = V_rq
        Result_PeakForce = Check_Peak_Force
        Result_ContForce = Check_Cont_Force
        Result_PeakCur = Check_Peak_Cur
        Result_ContCur = Check_Cont_Cur
        Result_Voltage = Check_Vtg
        Last = Min_Resist + 1
    End Enum

    ''' <summary>
    ''' One slot per 運動條件 member. Set_Res_Textbox fills slots 0 through 5, so that enum needs at
    ''' least six members.
    ''' </summary>
    Dim Res_MaxF(System.Enum.GetNames(GetType(運動條件)).Count - 1) As TextBox
    Dim Res_ContF(System.Enum.GetNames(GetType(運動條件)).Count - 1) As TextBox
    Dim Res_MaxV(System.Enum.GetNames(GetType(運動條件)).Count - 1) As TextBox
    Dim Loading(System.Enum.GetNames(GetType(運動條件)).Count - 1) As TextBox
    Dim AccT(System.Enum.GetNames(GetType(運動條件)).Count - 1) As TextBox
    Dim SafetyFactor(System.Enum.GetNames(GetType(運動條件)).Count - 1) As TextBox

    Private Sub Set_LangSelect()
        Lang_Select(0) = Lang_ENG
        Lang_Select(1) = Lang_CHS
        Lang_Select(2) = Lang_CHT
        Lang_Select(3) = Lang_JP
        Lang_Select(4) = Lang_DEU
    End Sub

    Private Sub Lang_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lang_ENG.CheckedChanged, Lang_CHS.CheckedChanged, Lang_CHT.CheckedChanged, Lang_JP.CheckedChanged, Lang_DEU.CheckedChanged
        ' Menu items fire CheckedChanged while the form is still being built, so changes are
        ' ignored until DD_Size_Load sets Ini_flag at its end.
        If Not Ini_flag Then Exit Sub
        ' The cast assumes only language menu items are wired to this handler.
        Dim Chk_now As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
        ' Unchecking the other items fires this handler again; those calls fall through because
        ' only a newly checked item acts. Disabling the checked item means it can't be unchecked,
        ' so one language always stays selected.
        If Chk_now.Checked Then
            Chk_now.Enabled = False
            For i As Integer = 0 To Lang_Select.Count - 1
                If i <> Chk_now.Tag Then
                    Lang_Select(i).Checked = False
                    Lang_Select(i).Enabled = True
                End If
            Next
            ' The Tag picks the culture from langList, so it must be 0 to 4.
            Modul.ChangeUILanguage(langList(Chk_now.Tag), Me)
            ' Stored globally, so a DD_Size opened later takes it as InitialLang.
            main.Lang_now = Chk_now.Tag
        End If
    End Sub

    ''' <summary>
    ''' Gives every slot a new list, then seeds slots 0 to 24 with their header text. The array must
    ''' hold at least 25 slots; the callers pass 31 or 41, and the extra slots stay as empty lists
    ''' that are never added to a grid.
    ''' </summary>
    Private Sub Set_RowHeader(ByRef Row() As List(Of String))
        For i As Integer = 0 To Row.Count - 1
            Row(i) = New List(Of String)
        Next
        For i As 資料屬性 = 0 To 資料屬性.Min_Resist
            Row(i).Add(資料屬性表(i))
        Next
    End Sub

    Private Sub Set_Res_Textbox()
        Res_MaxF(0) = P1_Res_MaxF
        Res_ContF(0) = P1_Res_ContF
        Res_MaxV(0) = P1_Res_MaxV
        Loading(0) = P1_ML
        AccT(0) = P1_Res_AccT
        SafetyFactor(0) = P1_MSF

        Res_MaxF(1) = P2_Res_MaxF
        Res_ContF(1) = P2_Res_ContF
        Res_MaxV(1) = P2_Res_MaxV
        Loading(1) = P2_ML
        AccT(1) = P2_Res_AccT
        SafetyFactor(1) = P2_MSF

        Res_MaxF(2) = P3_Res_MaxF
        Res_ContF(2) = P3_Res_ContF
        Res_MaxV(2) = P3_Res_MaxV
        Loading(2) = P3_ML
        AccT(2) = P3_Res_AccT
        SafetyFactor(2) = P3_MSF

        Res_MaxF(3) = C1_Res_MaxF
        Res_ContF(3) = C1_Res_ContF
        Res_MaxV(3) = C1_Res_MaxV
        Loading(3) = C1_ML
        AccT(3) = C1_Res_AccT
        SafetyFactor(3) = C1_MSF

        Res_MaxF(4) = C2_Res_MaxF
        Res_ContF(4) = C2_Res_ContF
        Res_MaxV(4) = C2_MaxV
        Loading(4) = C2_ML
        AccT(4) = C2_AccT
        SafetyFactor(4) = C2_MSF

        Res_MaxF(5) = V1_Res_MaxF
        Res_ContF(5) = V1_Res_ContF
        Res_MaxV(5) = V1_Res_MaxV
        Loading(5) = V1_ML
        AccT(5) = V1_Res_AccT
        SafetyFactor(5) = V1_MSF
    End Sub

    ''' <summary>
    ''' Runs InitializeComponent first so the designer controls exist before the motor data and
    ''' database manager are stored.
    ''' </summary>
    Sub New(ByVal MotorData As MotorData, DB_M As DataBaseManager)

        ' 設計工具需要此呼叫。
        InitializeComponent()

        ' 在 InitializeComponent() 呼叫之後加入任何初始設定。
        MD = MotorData
        DB_Manager = DB_M
    End Sub

    ''' <summary>
    ''' Order matters: the grids are built first because MasterMode indexes their rows. Ini_flag is
    ''' set last, so language events raised during setup are ignored.
    ''' </summary>
    Private Sub DD_Size_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ADD_DG(DG_DD, "DD", False, True)
        ADD_DG(DG_DR, "DR", False, True)
        MasterMode(UserPassWord)
        Set_LangSelect() '語系
        Set_Res_Textbox()
        ' The same formula text is shown as the tooltip on all six FF boxes.
        Tip.Set_ToolTip(FF1, "m*G*0.004*Blocks")
        Tip.Set_ToolTip(FF2, "m*G*0.004*Blocks")
        Tip.Set_ToolTip(FF3, "m*G*0.004*Blocks")
        Tip.Set_ToolTip(FF4, "m*G*0.004*Blocks")
        Tip.Set_ToolTip(FF5, "m*G*0.004*Blocks")
        Tip.Set_ToolTip(FF6, "m*G*0.004*Blocks")

        Modul.ChangeUILanguage(langList(InitialLang), Me)

        ' Lets this form react when the inertia calculator window is shown or hidden.
        AddHandler Cal_Inertia.VisibleChanged, AddressOf DD_InertiaCal_VisibleChanged ' 當視窗可視狀態改變時發生

        For Each li As TabPage In TabControl1.TabPages
            ' Prefix match, so any page whose name starts with "TabPage9" is removed, for example
            ' TabPage9 and TabPage91.
            If li.Name.StartsWith("TabPage9") Then
                TabControl1.TabPages.Remove(li)
            End If
        Next
        For Each li As TabPage In TabControl2.TabPages
            If li.Name.StartsWith("TabPage3") Then
                TabControl2.TabPages.Remove(li)
            End If
        Next
        Ini_flag = True
    End Sub

    ''' <summary>
    ''' The first column is blank and gold and holds the row headers. Each non-Nothing MotorTable2
    ''' entry whose upper-cased MType equals MotorType adds one column, keyed by name plus winding
    ''' and captioned with the name. MotorType must therefore be passed in upper case.
    ''' </summary>
    Private Sub ADD_DG(ByRef DG As DataGridView, ByVal MotorType As String, ByVal ShowAttractionForce As Boolean, ByVal ShowPeakCurrentInLinearRange As Boolean)

        Dim DD_Row(30) As List(Of String)
        Call Set_RowHeader(DD_Row)
        '-----------------------
        DG.Columns.Add(1, " ")

        DG.Columns(DG.Columns.Count - 1).DefaultCellStyle.BackColor = Color.Gold

        Dim Pn As String = ""
        ' Cl flips sign each time the motor name changes, so windings of one motor share a shade.
        ' For example, with names A, A, B: A flips Cl to 1 (default colour), and B flips it to -1
        ' (light gray). Windings of the same motor must be adjacent in MotorTable2 to group this
        ' way.
        Dim Cl As Integer = -1
        For i As Integer = 0 To MD.MotorTable2.Count - 1
            Dim li As MotorData.MotorData2 = MD.MotorTable2(i)
            If Not IsNothing(li) Then
                If li.MType.ToUpper = MotorType Then
                    Dim mName As String = li.Name
                    DG.Columns.Add(mName & li.WType, mName)
                    DG.Columns(DG.Columns.Count - 1).SortMode = DataGridViewColumnSortMode.NotSortable
                    If Not mName = Pn Then
                        Cl = Cl * (-1)
                        Pn = mName
                    End If
                    If Cl = -1 Then DG.Columns(DG.Columns.Count - 1).DefaultCellStyle.BackColor = Color.LightGray
                    DD_Row(資料屬性.Winding).Add(li.WType)
                    DD_Row(資料屬性.Peak_force).Add(li.PeakForce)
                    DD_Row(資料屬性.Cont_force).Add(li.ContForce)
                    DD_Row(資料屬性.Peak_current).Add(li.PeakCur)
                    DD_Row(資料屬性.Cont_current).Add(li.ConCur)
                    ' If a force-constant ratio is set, the value is BEMF × 0.866 rounded to 3
                    ' places (BEMF 50 gives 43.3). Otherwise it is ContForce / ConCur rounded to 4
                    ' places (10 / 4 gives 2.5).
                    If li.F_Constant_Ratio > 0 Then
                        Dim f As Single = li.BEMF * 0.866
                        DD_Row(資料屬性.F_Constant).Add(Math.Round(f, 3))
                    Else
                        DD_Row(資料屬性.F_Constant).Add(Math.Round(li.ContForce / li.ConCur, 4))
                    End If

                    DD_Row(資料屬性.Resist).Add(li.Resistant)
                    DD_Row(資料屬性.Inductance).Add(li.Induct)
                    DD_Row(資料屬性.BEMF_constant).Add(li.BEMF)
                    DD_Row(資料屬性.Rotor_Inertia).Add(li.MotorWight)
                    DD_Row(資料屬性.Poles).Add(li.PolePitch)
                    DD_Row(資料屬性.Thermal_Resistant).Add(li.ThermalResistant)

                    ' When this row is not filled it holds only its header cell; the other rows
                    ' stay aligned because every row is its own list.
                    If ShowPeakCurrentInLinearRange = True Then
                        DD_Row(資料屬性.Peak_Current_In_Linear_Range).Add(li.PeakCurrentInLinearRange)
                    End If
                End If
            End If
        Next
        ' Adds the rows in enum order, so each row index equals its 資料屬性 value; MasterMode and
        ' ClearDG_Result depend on this. Rows from Temperature onward get only their header here.
        For i As 資料屬性 = 0 To 資料屬性.Min_Resist
            DG.Rows.Add(DD_Row(i).ToArray)
        Next
        ' Hides the linear-range row when it was not filled.
        DG.Rows(資料屬性.Peak_Current_In_Linear_Range).Visible = ShowPeakCurrentInLinearRange
    End Sub

    ''' <summary>
    ''' Builds a grid from MD.MotorTable instead of MotorTable2. It counts upward from DD_Last to
    ''' DD_First and, for each named motor, adds a column for each winding type W1 to F whose WType
    ''' is set.
    ''' </summary>
    Private Sub ADD_DG_DD(ByRef DG As DataGridView)
        Dim DD_Row(40) As List(Of String)
        Call Set_RowHeader(DD_Row)
        '-----------------------
        DG.Columns.Add(1, " ")

        DG.Columns(DG.Columns.Count - 1).DefaultCellStyle.BackColor = Color.Gold

        For i As MotorData.MotorName = MotorData.MotorName.DD_Last To MotorData.MotorName.DD_First
            If Not IsNothing(MD.MotorTable(i).Name) Then
                Dim mName As String = MD.MotorTable(i).Name
                For j As MotorData.WidingType = MotorData.WidingType.W1 To MotorData.WidingType.F
                    If Not IsNothing(MD.MotorTable(i).Wind(j).WType) Then
                        DG.Columns.Add(mName & MD.WidingStr(j), mName)
                        DG.Columns(DG.Columns.Count - 1).SortMode = DataGridViewColumnSortMode.NotSortable
                        ' Shading follows the parity of the motor index, so all windings of one
                        ' motor share a colour.
                        If i Mod 2 = 0 Then DG.Columns(DG.Columns.Count - 1).DefaultCellStyle.BackColor = Color.LightGray
                        DD_Row(資料屬性.Winding).Add(MD.WidingStr(j))
                        DD_Row(資料屬性.Peak_force).Add(MD.MotorTable(i).PeakForce)
                        DD_Row(資料屬性.Cont_force).Add(MD.MotorTable(i).ContForce)
                        DD_Row(資料屬性.Peak_current).Add(MD.MotorTable(i).Wind(j).PeakCur)
                        DD_Row(資料屬性.Cont_current).Add(MD.MotorTable(i).Wind(j).ConCur)
                        ' The force constant here is rounded to 1 decimal place, unlike ADD_DG.
                        DD_Row(資料屬性.F_Constant).Add(Math.Round(MD.MotorTable(i).ContForce / MD.MotorTable(i).Wind(j).ConCur, 1))
                        DD_Row(資料屬性.Resist).Add(MD.MotorTable(i).Wind(j).Resistant)
                        DD_Row(資料屬性.Inductance).Add(MD.MotorTable(i).Wind(j).Induct)
                        DD_Row(資料屬性.BEMF_constant).Add(MD.MotorTable(i).Wind(j).BEMF)
                        DD_Row(資料屬性.Rotor_Inertia).Add(MD.MotorTable(i).MotorWight)
                        DD_Row(資料屬性.Poles).Add(MD.MotorTable(i).PolePitch)
                        DD_Row(資料屬性.Thermal_Resistant).Add(MD.MotorTable(i).ThermalResistant)
                        DD_Row(資料屬性.Peak_Current_In_Linear_Range).Add(MD.MotorTable(i).Wind(j).PeakCurrentInLinearRange)
                    End If
                Next
            End If

        Next

        For i As 資料屬性 = 0 To 資料屬性.Min_Resist
            DG.Rows.Add(DD_Row(i).ToArray)
        Next

    End Sub

    ''' <summary>
    ''' Same layout as ADD_DG_DD, over motors DR105_8 to DR140_70.
    ''' </summary>
    Private Sub ADD_DG_DR(ByRef DG As DataGridView)

        Dim DR_Row(30) As List(Of String)
        Call Set_RowHeader(DR_Row)
        '-----------------------
        DG.Columns.Add(1, " ")
        DG.Columns(DG.Columns.Count - 1).DefaultCellStyle.BackColor = Color.Gold

        For i As MotorData.MotorName = MotorData.MotorName.DR105_8 To MotorData.MotorName.DR140_70
            If Not IsNothing(MD.MotorTable(i).Name) Then
                Dim mName As String = MD.MotorTable(i).Name
                For j As MotorData.WidingType = MotorData.WidingType.W1 To MotorData.WidingType.F
                    If Not IsNothing(MD.MotorTable(i).Wind(j).WType) Then
                        DG.Columns.Add(mName & MD.WidingStr(j), mName)
                        DG.Columns(DG.Columns.Count - 1).SortMode = DataGridViewColumnSortMode.NotSortable
                        If i Mod 2 = 0 Then DG.Columns(DG.Columns.Count - 1).DefaultCellStyle.BackColor = Color.LightGray
                        DR_Row(資料屬性.Winding).Add(MD.WidingStr(j))
                        DR_Row(資料屬性.Peak_force).Add(MD.MotorTable(i).PeakForce)
                        DR_Row(資料屬性.Cont_force).Add(MD.MotorTable(i).ContForce)
                        DR_Row(資料屬性.Peak_current).Add(MD.MotorTable(i).Wind(j).PeakCur)
                        DR_Row(資料屬性.Cont_current).Add(MD.MotorTable(i).Wind(j).ConCur)
                        DR_Row(資料屬性.F_Constant).Add(Math.Round(MD.MotorTable(i).ContForce / MD.MotorTable(i).Wind(j).ConCur, 1))
                        DR_Row(資料屬性.Resist).Add(MD.MotorTable(i).Wind(j).Resistant)
                        DR_Row(資料屬性.Inductance).Add(MD.MotorTable(i).Wind(j).Induct)
                        DR_Row(資料屬性.BEMF_constant).Add(MD.MotorTable(i).Wind(j).BEMF)
                        DR_Row(資料屬性.Rotor_Inertia).Add(MD.MotorTable(i).MotorWight)
                        DR_Row(資料屬性.Poles).Add(MD.MotorTable(i).PolePitch)
                        DR_Row(資料屬性.Thermal_Resistant).Add(MD.MotorTable(i).ThermalResistant)
                        DR_Row(資料屬性.Peak_Current_In_Linear_Range).Add(MD.MotorTable(i).Wind(j).PeakCurrentInLinearRange)
                    End If

                Next
            End If
        Next

        For i As 資料屬性 = 0 To 資料屬性.Min_Resist
            DG.Rows.Add(DR_Row(i).ToArray)
        Next

    End Sub


    ''' <summary>
    ''' A Result row with only its header cell means no results have been written, so there is
    ''' nothing to clear.
    ''' </summary>
    Private Sub ClearDG_Result(ByRef DG As DataGridView)
        If DG.Rows(資料屬性.Result).Cells.Count <= 1 Then Exit Sub
        ' Removes rows 24 down to 13 from the end, so removing one row doesn't shift the index of
        ' the next one to remove.
        For i As 資料屬性 = 資料屬性.Min_Resist To 資料屬性.Temperature Step -1
            DG.Rows.RemoveAt(i)
        Next
        ' Re-adds rows 13 to 24 with only their header text, restoring the row count so enum
        ' indexes still match.
        For i As 資料屬性 = 資料屬性.Temperature To 資料屬性.Min_Resist
            DG.Rows.Add(資料屬性表(i))
        Next

        ' The re-added rows are visible by default, so the saved password is reapplied to hide the
        ' check rows again when needed.
        MasterMode(UserPassWord)
    End Sub

    ''' <summary>
    ''' Saves the password so that ClearDG_Result can reapply it later. A case-sensitive match
    ''' against SuprePassWord shows rows Imax_rq to Check_Vtg (14 to 21) and the database tool; any
    ''' other value hides them. Both grids must already have those rows.
    ''' </summary>
    Sub MasterMode(ByVal PassWord As String)
        UserPassWord = PassWord

        If String.Equals(PassWord, SuprePassWord) Then
            For i As Integer = 資料屬性.Imax_rq To 資料屬性.Check_Vtg
                DG_DD.Rows(i).Visible = True
                DG_DR.Rows(i).Visible = True
                Tool_DataBase.Visible = True
            Next
        Else
            For i As Integer = 資料屬性.Imax_rq To 資料屬性.Check_Vtg
                DG_DD.Rows(i).Visible = False
                DG_DR.Rows(i).Visible = False
                Tool_DataBase.Visible = False
            Next
        End If


    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Dim PW As New PassWord

        PW.ControlWindow = PassWord.CtrWindow.DD
        ' The handler is attached only while the modal dialog is open, so ChageMode can call
        ' MasterMode only during ShowDialog. It is removed before the dialog is disposed.
        AddHandler PW.ChageMode, AddressOf MasterMode
        PW.ShowDialog()
        RemoveHandler PW.ChageMode, AddressOf MasterMode
        PW.Dispose()

    End Sub

    ''' <summary>
    ''' Panel1 of SplitContainer1 collapses only when both AC and Exp are off; each inner panel
    ''' follows its own button.
    ''' </summary>
    Private Sub Show_AC_Exp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Show_AC.Click, Show_Exp.Click
        Dim Show_btn As ToolStripButton = CType(sender, ToolStripButton)
        If Not Show_AC.Checked AndAlso Not Show_Exp.Checked Then
            SplitContainer1.Panel1Collapsed = True
        Else
            SplitContainer1.Panel1Collapsed = False
        End If
        SplitContainer3.Panel1Collapsed = Not Show_AC.Checked
        SplitContainer3.Panel2Collapsed = Not Show_Exp.Checked

        If Show_btn.Checked Then
            Show_btn.Text = "ON"
            Show_btn.ForeColor = Color.Aqua
        Else
            Show_btn.Text = "OFF"
            Show_btn.ForeColor = Color.Red
        End If

    End Sub

    ''' <summary>
    ''' Same logic for Panel2 of SplitContainer1, using the DI and SR buttons.
    ''' </summary>
    Private Sub Show_DI_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Show_DI.Click, Show_SR.Click
        Dim Show_btn As ToolStripButton = CType(sender, ToolStripButton)
        If Not Show_DI.Checked AndAlso Not Show_SR.Checked Then
            SplitContainer1.Panel2Collapsed = True
        Else
            SplitContainer1.Panel2Collapsed = False
        End If

        SplitContainer2.Panel1Collapsed = Not Show_DI.Checked
        SplitContainer2.Panel2Collapsed = Not Show_SR.Checked

        If Show_btn.Checked Then
            Show_btn.Text = "ON"
            Show_btn.ForeColor = Color.Aqua
        Else
            Show_btn.Text = "OFF"
            Show_btn.ForeColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Key handling for the six P1 input boxes is passed to TxtLim.Delete_KeyDown with True.
    ''' </summary>
    Private Sub PTP1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles P1_MSF.KeyDown, P1_MVT.KeyDown, P1_MS.KeyDown, P1_ML.KeyDown, P1_MFF.KeyDown, P1_MDT.KeyDown
        TxtLim.Delete_KeyDown(sender, e, True)
    End Sub
End Class
