' Windows form that lists linear motor data in two grids, one for ironless and one for iron-core
' motors, and gathers the per-condition result text boxes into arrays. LM_Size_Load first builds
' both grids through ADD_DG, then fills Lang_Select and the text box arrays, and applies the
' starting UI language. Only after that does it set Ini_flag, which Lang_CheckedChanged checks
' before reacting. The language menu behaves like a radio group: Lang_CheckedChanged relies on the
' Lang_Select order and on each item's Tag to pick the culture from langList and to record it in
' main.Lang_now.
Partial Public Class LM_Size
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lang_CheckedChanged compares each Lang_Select index with the checked item's Tag, so the
    ''' position of each item here must match its Tag value.
    ''' </summary>
    Private Sub Set_LangSelect()
        Lang_Select(0) = Lang_ENG
        Lang_Select(1) = Lang_CHS
        Lang_Select(2) = Lang_CHT
        Lang_Select(3) = Lang_JP
        Lang_Select(4) = Lang_DEU
    End Sub

    Private Sub Lang_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lang_ENG.CheckedChanged, Lang_DEU.CheckedChanged, Lang_CHS.CheckedChanged, Lang_CHT.CheckedChanged, Lang_JP.CheckedChanged
        ' CheckedChanged can fire while the form is still loading; Ini_flag only turns True at the
        ' end of LM_Size_Load, so those early events are ignored.
        If Ini_flag = False Then Exit Sub
        Dim Chk_now As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
        If Chk_now.Checked Then
            ' Disabling the checked item stops the user from unchecking it, so one language always
            ' stays selected.
            Chk_now.Enabled = False
            For i As Integer = 0 To Lang_Select.Count - 1
                ' Tag is an Object and is compared to an Integer through implicit conversion; the
                ' same Tag later indexes langList.
                If i <> Chk_now.Tag Then
                    ' Unchecking the other items raises this handler again for each of them with
                    ' Checked False, which does nothing.
                    Lang_Select(i).Checked = False
                    Lang_Select(i).Enabled = True
                End If
            Next
            ChangeUILanguage(langList(Chk_now.Tag), Me)
            ' InitialLang reads main.Lang_now when a form is created, so the next LM_Size opens in
            ' this language.
            main.Lang_now = Chk_now.Tag
        End If
    End Sub

    ''' <summary>
    ''' Gives every slot a new empty list first, so rows past Min_Resist still exist as empty lists.
    ''' Each row from Winding to Min_Resist then starts with its caption, taken from 資料屬性表 by the
    ''' same enum value, and that caption becomes the grid's first cell.
    ''' </summary>
    Private Sub Set_RowHeader(ByRef Row() As List(Of String))
        For i As Integer = 0 To Row.Count - 1
            Row(i) = New List(Of String)
        Next
        For i As 資料屬性 = 資料屬性.Winding To 資料屬性.Min_Resist
            Row(i).Add(資料屬性表(i))
        Next
    End Sub

    ''' <summary>
    ''' Slots 0 to 5 hold the P1, P2, P3, C1, C2 and V1 controls in that order. Every array gets six
    ''' entries, so 運動條件 must have at least six names.
    ''' </summary>
    Private Sub Set_Res_Textbox()
        Res_MaxF(0) = P1_Res_MaxF : Res_ContF(0) = P1_Res_ContF : Res_MaxV(0) = P1_Res_MaxV
        Loading(0) = P1_ML : AccT(0) = P1_Res_AccT : SafetyFactor(0) = P1_MSF : MotorNumber(0) = P1_MNoF
        Res_MaxF(1) = P2_Res_MaxF : Res_ContF(1) = P2_Res_ContF : Res_MaxV(1) = P2_Res_MaxV
        Loading(1) = P2_ML : AccT(1) = P2_Res_AccT : SafetyFactor(1) = P2_MSF : MotorNumber(1) = P2_MNof
        Res_MaxF(2) = P3_Res_MaxF : Res_ContF(2) = P3_Res_ContF : Res_MaxV(2) = P3_Res_MaxV
        Loading(2) = P3_ML : AccT(2) = P3_Res_AccT : SafetyFactor(2) = P3_MSF : MotorNumber(2) = P3_MNof
        Res_MaxF(3) = C1_Res_MaxF : Res_ContF(3) = C1_Res_ContF : Res_MaxV(3) = C1_Res_MaxV
        Loading(3) = C1_ML : AccT(3) = C1_Res_AccT : SafetyFactor(3) = C1_MSF : MotorNumber(3) = C1_MNof
        Res_MaxF(4) = C2_Res_MaxF : Res_ContF(4) = C2_Res_ContF : Res_MaxV(4) = C2_MaxV
        Loading(4) = C2_ML : AccT(4) = C2_AccT : SafetyFactor(4) = C2_MSF : MotorNumber(4) = C2_MNof
        Res_MaxF(5) = V1_Res_MaxF : Res_ContF(5) = V1_Res_ContF : Res_MaxV(5) = V1_Res_MaxV
        Loading(5) = V1_ML : AccT(5) = V1_Res_AccT : SafetyFactor(5) = V1_MSF : MotorNumber(5) = V1_MNof
    End Sub

    ''' <summary>
    ''' The MD field already holds a new MotorData from its initializer, and this constructor
    ''' replaces it with the caller's instance before Load reads it.
    ''' </summary>
    Public Sub New(ByVal MotorData As MotorData, ByVal DB_M As DataBaseManager)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        MD = MotorData
        DB_Manager = DB_M
    End Sub

    ''' <summary>
    ''' Stays False until the end of LM_Size_Load, which keeps the language handler from reacting
    ''' while the form is being set up.
    ''' </summary>
    Dim Ini_flag As Boolean = False

    Dim MD As New MotorData
    Dim Tip As New Tiptool
    Dim TxtLim As New Text_Limit
    Dim 小數點位數 As Integer = 3
    Dim SuprePassWord As String = "<SUPER_PASSWORD>"
    Dim SafetyToDivid As Single = 0
    ''' <summary>
    ''' Read once, when the form is constructed, and applied in LM_Size_Load.
    ''' </summary>
    Dim InitialLang As main.LangType = main.Lang_now
    ''' <summary>
    ''' The upper bound is 4, so the array holds five items, one per language menu entry.
    ''' </summary>
    Dim Lang_Select(4) As ToolStripMenuItem
    ''' <summary>
    ''' Indexed by a language item's Tag to get the culture name passed to ChangeUILanguage.
    ''' </summary>
    Dim langList As New List(Of String) From {"en", "zh-TW", "zh-CN", "ja-JP", "de-DE"}
    ''' <summary>
    ''' Entries must stay in 資料屬性 enum order, because Set_RowHeader indexes this array by enum
    ''' value.
    ''' </summary>
    Dim 資料屬性表 As String() = New String() {"Winding", "Peak Force(N)", "Cont. Force(N)", "Peak Current(Apk)", _
        "Cont.Current(Apk)", "Force Constant(N/Apk)", "Peak Current In Linear Range(Apk)", "Resistance(Ω)", "Inductance(mH)", _
        "BEMF(V/m/s)", "Mass(Kg)", "Pole Pitch(mm)", "Thermal Resistant(°C/W)", "Attraction Force(N)", _
        "Temperature(°C)", "Imax-rq(Apk)", "Icont-rq(Apk)", "V-rq(V)", _
        "Check Peak Force", "Check Cont. Force", "Check Peak Current", "Check Cont. Current", "Check Voltage", "Result", "Minimum External Power(W)", "Maximum External Resistance(Ω)"}
    ''' <summary>
    ''' The upper bound is the name count minus one, giving one text box slot per 運動條件 name.
    ''' </summary>
    Dim Res_MaxF(System.Enum.GetNames(GetType(運動條件)).Count - 1) As TextBox
    Dim Res_ContF(System.Enum.GetNames(GetType(運動條件)).Count - 1) As TextBox
    Dim Res_MaxV(System.Enum.GetNames(GetType(運動條件)).Count - 1) As TextBox
    Dim Loading(System.Enum.GetNames(GetType(運動條件)).Count - 1) As TextBox
    Dim AccT(System.Enum.GetNames(GetType(運動條件)).Count - 1) As TextBox
    Dim SafetyFactor(System.Enum.GetNames(GetType(運動條件)).Count - 1) As TextBox
    Dim MotorNumber(System.Enum.GetNames(GetType(運動條件)).Count - 1) As TextBox

    Private Sub LM_Size_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' ADD_DG compares this upper-cased type against Mdata.MType.ToUpper, so the match ignores
        ' case.
        ADD_DG(DG_IL, "Ironless".ToUpper, False, False)
        ADD_DG(DG_IR, "Iron".ToUpper, True, True)
        MasterMode("")
        Set_LangSelect()
        Set_Res_Textbox()
        Tip.Set_ToolTip(FF1, "m*G*0.004*Blocks")
        Tip.Set_ToolTip(FF2, "m*G*0.004*Blocks")
        Tip.Set_ToolTip(FF3, "m*G*0.004*Blocks")
        Tip.Set_ToolTip(FF4, "m*G*0.004*Blocks")
        Tip.Set_ToolTip(FF5, "m*G*0.004*Blocks")
        Tip.Set_ToolTip(FF6, "m*G*0.004*Blocks")
        ' Runs while Ini_flag is still False, so it does not go through Lang_CheckedChanged.
        ChangeUILanguage(langList(InitialLang), Me)
        Ini_flag = True
    End Sub

#Region "Diaplay data Form Define"
    ''' <summary>
    ''' Adds one column per MotorTable2 entry whose type matches MotorType, then turns each
    ''' attribute list into one grid row.
    ''' </summary>
    Private Sub ADD_DG(ByRef DG As DataGridView, ByVal MotorType As String, ByVal ShowAttractionForce As Boolean, ByVal ShowPeakCurrentInLinearRange As Boolean)
        ' Holds 31 lists, but only rows Winding to Min_Resist are filled and added to the grid.
        Dim Row(30) As List(Of String)    '[Row][Column]
        Set_RowHeader(Row)
        ' This first column holds the row captions that Set_RowHeader placed at the start of each
        ' list.
        DG.Columns.Add("1", " ")
        DG.Columns(DG.Columns.Count - 1).DefaultCellStyle.BackColor = Color.Gold
        ' C_color changes sign whenever the motor name changes, so all columns of one motor share
        ' a color. For the names A, A, B, C it goes 1, 1, -1, 1, and only B's column is gray.
        Dim PreMotor As String = "", C_color As Integer = -1
        For i As Integer = 0 To MD.MotorTable2.Count - 1
            Dim Mdata As MotorData.MotorData2 = MD.MotorTable2(i)
            ' Empty table slots are skipped, and they add no column.
            If IsNothing(Mdata) Then Continue For
            If Mdata.MType.ToUpper = MotorType Then
                Dim ColumnHeader As String = Mdata.Name
                DG.Columns.Add(ColumnHeader & Mdata.WType, ColumnHeader)
                DG.Columns(DG.Columns.Count - 1).SortMode = DataGridViewColumnSortMode.NotSortable
                If PreMotor <> Mdata.Name Then
                    C_color = C_color * -1
                    PreMotor = Mdata.Name
                End If
                If C_color = -1 Then DG.Columns(DG.Columns.Count - 1).DefaultCellStyle.BackColor = Color.LightGray
                Row(資料屬性.Winding).Add(Mdata.WType)
                Row(資料屬性.PeakForce).Add(Mdata.PeakForce)
                Row(資料屬性.ContinuousForce).Add(Mdata.ContForce)
                Row(資料屬性.PeakCurrent).Add(Mdata.PeakCur)
                Row(資料屬性.ContinuousCurrent).Add(Mdata.ConCur)
                ' Continuous force divided by continuous current, rounded to one decimal; for
                ' example, 100 / 2.5 gives 40.0.
                Row(資料屬性.ForceConstant).Add(Math.Round(Mdata.ContForce / Mdata.ConCur, 1))
                Row(資料屬性.Resist).Add(Mdata.Resistant)
                Row(資料屬性.Induct).Add(Mdata.Induct)
                Row(資料屬性.BEMF).Add(Mdata.BEMF)
                Row(資料屬性.Mass).Add(Mdata.MotorWight)
                Row(資料屬性.PolePitch).Add(Mdata.PolePitch)
                Row(資料屬性.ThermalResistant).Add(Mdata.ThermalResistant)
                ' AttractionForce and PeakCurrentInLinearRange get cells only when their flag is
                ' set, and are hidden below otherwise, so those rows can stay shorter than the others.
                If ShowAttractionForce Then Row(資料屬性.AttractionForce).Add(Mdata.AttractionForce)
                If ShowPeakCurrentInLinearRange Then Row(資料屬性.PeakCurrentInLinearRange).Add(Mdata.PeakCurrentInLinearRange)
            End If
        Next
        For i As 資料屬性 = 資料屬性.Winding To 資料屬性.Min_Resist
            ' Each list's first item is its caption and the rest are one value per motor column.
            DG.Rows.Add(Row(i).ToArray)
        Next
        ' Both rows exist because all 26 rows are added above, even those that hold only a
        ' caption.
        DG.Rows(資料屬性.AttractionForce).Visible = ShowAttractionForce
        DG.Rows(資料屬性.PeakCurrentInLinearRange).Visible = ShowPeakCurrentInLinearRange
    End Sub
    ''' <summary>
    ''' Builds the same grid layout from MotorTable, walking motors PM2 to PDL8 and windings W1 to
    ''' D. It adds a column only where both the motor name and the winding type are set.
    ''' </summary>
    Private Sub ADD_DG_IL(ByRef DG As DataGridView)
        Dim Row(30) As List(Of String)    '[Row][Column]
        Set_RowHeader(Row)
        DG.Columns.Add("1", " ")
        DG.Columns(DG.Columns.Count - 1).DefaultCellStyle.BackColor = Color.Gold
        For i As MotorData.MotorName = MotorData.MotorName.PM2 To MotorData.MotorName.PDL8
            If Not IsNothing(MD.MotorTable(i).Name) Then
                Dim ColumnHeader As String = MD.MotorTable(i).Name
                For j As MotorData.WidingType = MotorData.WidingType.W1 To MotorData.WidingType.D
                    If Not IsNothing(MD.MotorTable(i).Wind(j).WType) Then
                        DG.Columns.Add(ColumnHeader & MD.WidingStr(j), ColumnHeader)
                        DG.Columns(DG.Columns.Count - 1).SortMode = DataGridViewColumnSortMode.NotSortable
                        ' Shading depends on whether the motor's enum value is even, not on
                        ' changes of name as in ADD_DG.
                        If i Mod 2 = 0 Then DG.Columns(DG.Columns.Count - 1).DefaultCellStyle.BackColor = Color.LightGray
                        Row(資料屬性.Winding).Add(MD.WidingStr(j))
                        Row(資料屬性.PeakForce).Add(MD.MotorTable(i).PeakForce)
                        Row(資料屬性.ContinuousForce).Add(MD.MotorTable(i).ContForce)
                        Row(資料屬性.PeakCurrent).Add(MD.MotorTable(i).Wind(j).PeakCur)
                        Row(資料屬性.ContinuousCurrent).Add(MD.MotorTable(i).Wind(j).ConCur)
                        Row(資料屬性.ForceConstant).Add(Math.Round(MD.MotorTable(i).ContForce / MD.MotorTable(i).Wind(j).ConCur, 1))
                        Row(資料屬性.Resist).Add(MD.MotorTable(i).Wind(j).Resistant)
                        Row(資料屬性.Induct).Add(MD.MotorTable(i).Wind(j).Induct)
                        Row(資料屬性.BEMF).Add(MD.MotorTable(i).Wind(j).BEMF)
                        Row(資料屬性.Mass).Add(MD.MotorTable(i).MotorWight)
                        Row(資料屬性.PolePitch).Add(MD.MotorTable(i).PolePitch)
                        Row(資料屬性.ThermalResistant).Add(MD.MotorTable(i).ThermalResistant)
                    End If
                Next
            End If
        Next
        For i As 資料屬性 = 資料屬性.Winding To 資料屬性.Min_Resist
            DG.Rows.Add(Row(i).ToArray)
        Next
        ' This builder never fills these two rows, so it always hides them.
        DG.Rows(資料屬性.AttractionForce).Visible = False
        DG.Rows(資料屬性.PeakCurrentInLinearRange).Visible = False
    End Sub
#End Region

End Class
