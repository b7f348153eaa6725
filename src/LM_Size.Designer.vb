Partial Class LM_Size
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LM_Size))
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea3 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series3 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea4 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series4 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea5 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series5 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea6 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series6 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.P1_Chart = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.P1_Res_CycT = New System.Windows.Forms.TextBox()
        Me.P1_Res_ContF = New System.Windows.Forms.TextBox()
        Me.P1_Res_MaxF = New System.Windows.Forms.TextBox()
        Me.P1_Res_MaxV = New System.Windows.Forms.TextBox()
        Me.P1_Res_Acc = New System.Windows.Forms.TextBox()
        Me.P1_Res_AccT = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.CT1 = New System.Windows.Forms.Label()
        Me.CF1 = New System.Windows.Forms.Label()
        Me.PF1 = New System.Windows.Forms.Label()
        Me.MS1 = New System.Windows.Forms.Label()
        Me.ACC1 = New System.Windows.Forms.Label()
        Me.AT1 = New System.Windows.Forms.Label()
        Me.P1_Panel = New System.Windows.Forms.TableLayoutPanel()
        Me.P1_MNoF = New System.Windows.Forms.TextBox()
        Me.P1_MFF = New System.Windows.Forms.TextBox()
        Me.P1_MSF = New System.Windows.Forms.TextBox()
        Me.P1_MVT = New System.Windows.Forms.TextBox()
        Me.P1_MDT = New System.Windows.Forms.TextBox()
        Me.P1_ML = New System.Windows.Forms.TextBox()
        Me.P1_MS = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.NOF1 = New System.Windows.Forms.Label()
        Me.FF1 = New System.Windows.Forms.Label()
        Me.SF1 = New System.Windows.Forms.Label()
        Me.MVT1 = New System.Windows.Forms.Label()
        Me.DT1 = New System.Windows.Forms.Label()
        Me.L1 = New System.Windows.Forms.Label()
        Me.S1 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.P2_Chart = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.P2_Res_ContF = New System.Windows.Forms.TextBox()
        Me.P2_Res_MaxF = New System.Windows.Forms.TextBox()
        Me.P2_Res_MaxV = New System.Windows.Forms.TextBox()
        Me.P2_Res_Acc = New System.Windows.Forms.TextBox()
        Me.P2_Res_AccT = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.CF2 = New System.Windows.Forms.Label()
        Me.PF2 = New System.Windows.Forms.Label()
        Me.MS2 = New System.Windows.Forms.Label()
        Me.ACC2 = New System.Windows.Forms.Label()
        Me.AT2 = New System.Windows.Forms.Label()
        Me.MVT2 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.P2_Res_MVT = New System.Windows.Forms.TextBox()
        Me.P2_Panel = New System.Windows.Forms.TableLayoutPanel()
        Me.P2_MNof = New System.Windows.Forms.TextBox()
        Me.P2_MFF = New System.Windows.Forms.TextBox()
        Me.P2_MSF = New System.Windows.Forms.TextBox()
        Me.P2_MFreq = New System.Windows.Forms.TextBox()
        Me.P2_MDT = New System.Windows.Forms.TextBox()
        Me.P2_ML = New System.Windows.Forms.TextBox()
        Me.P2_MS = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.NOF2 = New System.Windows.Forms.Label()
        Me.FF2 = New System.Windows.Forms.Label()
        Me.SF2 = New System.Windows.Forms.Label()
        Me.FREQ2 = New System.Windows.Forms.Label()
        Me.DT2 = New System.Windows.Forms.Label()
        Me.L2 = New System.Windows.Forms.Label()
        Me.S2 = New System.Windows.Forms.Label()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.P3_Chart = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel()
        Me.P3_Res_AccT = New System.Windows.Forms.TextBox()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.P3_Res_CycT = New System.Windows.Forms.TextBox()
        Me.CT3 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.AT3 = New System.Windows.Forms.Label()
        Me.MVT3 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.P3_Res_MVT = New System.Windows.Forms.TextBox()
        Me.MS3 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.P3_Res_MaxV = New System.Windows.Forms.TextBox()
        Me.PF3 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.P3_Res_MaxF = New System.Windows.Forms.TextBox()
        Me.CF3 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.P3_Res_ContF = New System.Windows.Forms.TextBox()
        Me.P3_Panel = New System.Windows.Forms.TableLayoutPanel()
        Me.P3_MNof = New System.Windows.Forms.TextBox()
        Me.P3_MFF = New System.Windows.Forms.TextBox()
        Me.P3_MSF = New System.Windows.Forms.TextBox()
        Me.P3_MAcc = New System.Windows.Forms.TextBox()
        Me.P3_MDT = New System.Windows.Forms.TextBox()
        Me.P3_ML = New System.Windows.Forms.TextBox()
        Me.P3_MS = New System.Windows.Forms.TextBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.NOF3 = New System.Windows.Forms.Label()
        Me.FF3 = New System.Windows.Forms.Label()
        Me.SF3 = New System.Windows.Forms.Label()
        Me.ACC3 = New System.Windows.Forms.Label()
        Me.DT3 = New System.Windows.Forms.Label()
        Me.L3 = New System.Windows.Forms.Label()
        Me.S3 = New System.Windows.Forms.Label()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.C1_Chart = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.TableLayoutPanel9 = New System.Windows.Forms.TableLayoutPanel()
        Me.C1_Res_CycT = New System.Windows.Forms.TextBox()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.CT4 = New System.Windows.Forms.Label()
        Me.C1_Res_CS = New System.Windows.Forms.TextBox()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.C1_Res_MaxF = New System.Windows.Forms.TextBox()
        Me.PF4 = New System.Windows.Forms.Label()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.CS4 = New System.Windows.Forms.Label()
        Me.CF4 = New System.Windows.Forms.Label()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.C1_Res_ContF = New System.Windows.Forms.TextBox()
        Me.CRT4 = New System.Windows.Forms.Label()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.C1_Res_CT = New System.Windows.Forms.TextBox()
        Me.AT4 = New System.Windows.Forms.Label()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.C1_Res_AccT = New System.Windows.Forms.TextBox()
        Me.MS4 = New System.Windows.Forms.Label()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.C1_Res_MaxV = New System.Windows.Forms.TextBox()
        Me.C1_Panel = New System.Windows.Forms.TableLayoutPanel()
        Me.C1_MVT = New System.Windows.Forms.TextBox()
        Me.C1_MDT = New System.Windows.Forms.TextBox()
        Me.C1_ML = New System.Windows.Forms.TextBox()
        Me.C1_MS = New System.Windows.Forms.TextBox()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.MVT4 = New System.Windows.Forms.Label()
        Me.DT4 = New System.Windows.Forms.Label()
        Me.L4 = New System.Windows.Forms.Label()
        Me.S4 = New System.Windows.Forms.Label()
        Me.ACC4 = New System.Windows.Forms.Label()
        Me.SF4 = New System.Windows.Forms.Label()
        Me.NOF4 = New System.Windows.Forms.Label()
        Me.FF4 = New System.Windows.Forms.Label()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.C1_MNof = New System.Windows.Forms.TextBox()
        Me.C1_MFF = New System.Windows.Forms.TextBox()
        Me.C1_MAcc = New System.Windows.Forms.TextBox()
        Me.C1_MSF = New System.Windows.Forms.TextBox()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.C2_Chart = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.dasf = New System.Windows.Forms.TableLayoutPanel()
        Me.C2_Res_CycT = New System.Windows.Forms.TextBox()
        Me.Label131 = New System.Windows.Forms.Label()
        Me.CT5 = New System.Windows.Forms.Label()
        Me.C2_Res_CS = New System.Windows.Forms.TextBox()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.C2_Res_MaxF = New System.Windows.Forms.TextBox()
        Me.PF5 = New System.Windows.Forms.Label()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.CS5 = New System.Windows.Forms.Label()
        Me.CF5 = New System.Windows.Forms.Label()
        Me.Label138 = New System.Windows.Forms.Label()
        Me.C2_Res_ContF = New System.Windows.Forms.TextBox()
        Me.CRT5 = New System.Windows.Forms.Label()
        Me.Label140 = New System.Windows.Forms.Label()
        Me.C2_Res_CT = New System.Windows.Forms.TextBox()
        Me.MVT5 = New System.Windows.Forms.Label()
        Me.Label142 = New System.Windows.Forms.Label()
        Me.C2_Res_MVT = New System.Windows.Forms.TextBox()
        Me.ACC5 = New System.Windows.Forms.Label()
        Me.Label144 = New System.Windows.Forms.Label()
        Me.C2_Res_Acc = New System.Windows.Forms.TextBox()
        Me.C2_Panel = New System.Windows.Forms.TableLayoutPanel()
        Me.C2_AccT = New System.Windows.Forms.TextBox()
        Me.C2_MDT = New System.Windows.Forms.TextBox()
        Me.C2_ML = New System.Windows.Forms.TextBox()
        Me.C2_MS = New System.Windows.Forms.TextBox()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.AT5 = New System.Windows.Forms.Label()
        Me.DT5 = New System.Windows.Forms.Label()
        Me.L5 = New System.Windows.Forms.Label()
        Me.S5 = New System.Windows.Forms.Label()
        Me.MS5 = New System.Windows.Forms.Label()
        Me.SF5 = New System.Windows.Forms.Label()
        Me.NOF5 = New System.Windows.Forms.Label()
        Me.FF5 = New System.Windows.Forms.Label()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.Label130 = New System.Windows.Forms.Label()
        Me.C2_MNof = New System.Windows.Forms.TextBox()
        Me.C2_MFF = New System.Windows.Forms.TextBox()
        Me.C2_MaxV = New System.Windows.Forms.TextBox()
        Me.C2_MSF = New System.Windows.Forms.TextBox()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.V1_Chart = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.V1_Res_AccT = New System.Windows.Forms.TextBox()
        Me.Label163 = New System.Windows.Forms.Label()
        Me.V1_Res_MaxF = New System.Windows.Forms.TextBox()
        Me.PF6 = New System.Windows.Forms.Label()
        Me.Label165 = New System.Windows.Forms.Label()
        Me.AT6 = New System.Windows.Forms.Label()
        Me.CF6 = New System.Windows.Forms.Label()
        Me.Label168 = New System.Windows.Forms.Label()
        Me.V1_Res_ContF = New System.Windows.Forms.TextBox()
        Me.Label170 = New System.Windows.Forms.Label()
        Me.V1_Res_Acc = New System.Windows.Forms.TextBox()
        Me.V1_Res_MaxV = New System.Windows.Forms.TextBox()
        Me.V1_Res_MVT = New System.Windows.Forms.TextBox()
        Me.ACC6 = New System.Windows.Forms.Label()
        Me.MVT6 = New System.Windows.Forms.Label()
        Me.MS6 = New System.Windows.Forms.Label()
        Me.Label172 = New System.Windows.Forms.Label()
        Me.Label174 = New System.Windows.Forms.Label()
        Me.V1_Panel = New System.Windows.Forms.TableLayoutPanel()
        Me.Label157 = New System.Windows.Forms.Label()
        Me.Angle6 = New System.Windows.Forms.Label()
        Me.V1_MCT = New System.Windows.Forms.TextBox()
        Me.V1_MDT = New System.Windows.Forms.TextBox()
        Me.V1_ML = New System.Windows.Forms.TextBox()
        Me.V1_MS = New System.Windows.Forms.TextBox()
        Me.Label145 = New System.Windows.Forms.Label()
        Me.Label146 = New System.Windows.Forms.Label()
        Me.Label147 = New System.Windows.Forms.Label()
        Me.Label148 = New System.Windows.Forms.Label()
        Me.CT6 = New System.Windows.Forms.Label()
        Me.DT6 = New System.Windows.Forms.Label()
        Me.L6 = New System.Windows.Forms.Label()
        Me.S6 = New System.Windows.Forms.Label()
        Me.V1_MAngle = New System.Windows.Forms.TextBox()
        Me.V1_MNof = New System.Windows.Forms.TextBox()
        Me.V1_MFF = New System.Windows.Forms.TextBox()
        Me.SF6 = New System.Windows.Forms.Label()
        Me.V1_MSF = New System.Windows.Forms.TextBox()
        Me.Label158 = New System.Windows.Forms.Label()
        Me.FF6 = New System.Windows.Forms.Label()
        Me.Label160 = New System.Windows.Forms.Label()
        Me.NOF6 = New System.Windows.Forms.Label()
        Me.Label159 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.TabControl3 = New System.Windows.Forms.TabControl()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.D_Panel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtNoD = New System.Windows.Forms.TextBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.ShowNG = New System.Windows.Forms.CheckBox()
        Me.ShowOK = New System.Windows.Forms.CheckBox()
        Me.D_Panel = New System.Windows.Forms.TableLayoutPanel()
        Me.txtDPC = New System.Windows.Forms.TextBox()
        Me.txtDRC = New System.Windows.Forms.TextBox()
        Me.DVO = New System.Windows.Forms.Label()
        Me.DRC = New System.Windows.Forms.Label()
        Me.DPC = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtDVP = New System.Windows.Forms.TextBox()
        Me.TabPage10 = New System.Windows.Forms.TabPage()
        Me.RG_Panel = New System.Windows.Forms.TableLayoutPanel()
        Me.TxtRGr = New System.Windows.Forms.TextBox()
        Me.RGP = New System.Windows.Forms.Label()
        Me.RGR = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.RGAV = New System.Windows.Forms.Label()
        Me.RGC = New System.Windows.Forms.Label()
        Me.TxtRGav = New System.Windows.Forms.TextBox()
        Me.TxtRGc = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TxtRGpower = New System.Windows.Forms.TextBox()
        Me.TabPage11 = New System.Windows.Forms.TabPage()
        Me.chkVacuum = New System.Windows.Forms.CheckBox()
        Me.T_Panel = New System.Windows.Forms.TableLayoutPanel()
        Me.AmbTemp = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtAmbTemp = New System.Windows.Forms.TextBox()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.DG_IL = New System.Windows.Forms.DataGridView()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.DG_IR = New System.Windows.Forms.DataGridView()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.Tool1 = New System.Windows.Forms.ToolStripLabel()
        Me.Show_AC = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Tool2 = New System.Windows.Forms.ToolStripLabel()
        Me.Show_DI = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.Tool3 = New System.Windows.Forms.ToolStripLabel()
        Me.Show_SR = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.Tool4 = New System.Windows.Forms.ToolStripLabel()
        Me.Show_Exp = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.Lang_ENG = New System.Windows.Forms.ToolStripMenuItem()
        Me.Lang_CHS = New System.Windows.Forms.ToolStripMenuItem()
        Me.Lang_CHT = New System.Windows.Forms.ToolStripMenuItem()
        Me.Lang_JP = New System.Windows.Forms.ToolStripMenuItem()
        Me.Lang_DEU = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Tool5 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.Tool_DataBase = New System.Windows.Forms.ToolStripButton()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.P1_Chart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.P1_Panel.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.P2_Chart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.P2_Panel.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        CType(Me.P3_Chart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel7.SuspendLayout()
        Me.P3_Panel.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        CType(Me.C1_Chart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel9.SuspendLayout()
        Me.C1_Panel.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        CType(Me.C2_Chart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dasf.SuspendLayout()
        Me.C2_Panel.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        CType(Me.V1_Chart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.V1_Panel.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.TabControl3.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.D_Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.D_Panel.SuspendLayout()
        Me.TabPage10.SuspendLayout()
        Me.RG_Panel.SuspendLayout()
        Me.TabPage11.SuspendLayout()
        Me.T_Panel.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.DG_IL, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        CType(Me.DG_IR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        resources.ApplyResources(Me.SplitContainer1, "SplitContainer1")
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.SplitContainer3)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        '
        'SplitContainer3
        '
        resources.ApplyResources(Me.SplitContainer3, "SplitContainer3")
        Me.SplitContainer3.Name = "SplitContainer3"
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.TabControl1)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.Panel2)
        Me.SplitContainer3.Panel2.Controls.Add(Me.TextBox1)
        Me.SplitContainer3.Panel2Collapsed = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage9)
        resources.ApplyResources(Me.TabControl1, "TabControl1")
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.Gray
        Me.TabPage1.Controls.Add(Me.P1_Chart)
        Me.TabPage1.Controls.Add(Me.TableLayoutPanel3)
        Me.TabPage1.Controls.Add(Me.P1_Panel)
        resources.ApplyResources(Me.TabPage1, "TabPage1")
        Me.TabPage1.Name = "TabPage1"
        '
        'P1_Chart
        '
        Me.P1_Chart.BackColor = System.Drawing.Color.DarkGray
        Me.P1_Chart.BorderlineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        ChartArea1.AxisX.IntervalAutoMode = System.Windows.Forms.DataVisualization.Charting.IntervalAutoMode.VariableCount
        ChartArea1.AxisX.IsMarginVisible = False
        ChartArea1.AxisX.MajorGrid.Interval = 0R
        ChartArea1.AxisX.MajorGrid.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Seconds
        ChartArea1.AxisX.Title = "Time(s)"
        ChartArea1.AxisY.Title = "Speed(m/s)"
        ChartArea1.BackColor = System.Drawing.Color.DimGray
        ChartArea1.BackSecondaryColor = System.Drawing.Color.Gray
        ChartArea1.Name = "ChartArea1"
        Me.P1_Chart.ChartAreas.Add(ChartArea1)
        resources.ApplyResources(Me.P1_Chart, "P1_Chart")
        Me.P1_Chart.Name = "P1_Chart"
        Series1.BorderWidth = 2
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series1.Name = "Series1"
        Me.P1_Chart.Series.Add(Series1)
        '
        'TableLayoutPanel3
        '
        resources.ApplyResources(Me.TableLayoutPanel3, "TableLayoutPanel3")
        Me.TableLayoutPanel3.Controls.Add(Me.P1_Res_CycT, 5, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.P1_Res_ContF, 4, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.P1_Res_MaxF, 3, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.P1_Res_MaxV, 2, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.P1_Res_Acc, 1, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.P1_Res_AccT, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Label32, 5, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Label31, 4, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Label30, 3, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Label29, 2, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Label28, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Label27, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.CT1, 5, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.CF1, 4, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.PF1, 3, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.MS1, 2, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.ACC1, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.AT1, 0, 0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        '
        'P1_Res_CycT
        '
        resources.ApplyResources(Me.P1_Res_CycT, "P1_Res_CycT")
        Me.P1_Res_CycT.Name = "P1_Res_CycT"
        Me.P1_Res_CycT.ReadOnly = True
        '
        'P1_Res_ContF
        '
        resources.ApplyResources(Me.P1_Res_ContF, "P1_Res_ContF")
        Me.P1_Res_ContF.Name = "P1_Res_ContF"
        Me.P1_Res_ContF.ReadOnly = True
        '
        'P1_Res_MaxF
        '
        resources.ApplyResources(Me.P1_Res_MaxF, "P1_Res_MaxF")
        Me.P1_Res_MaxF.Name = "P1_Res_MaxF"
        Me.P1_Res_MaxF.ReadOnly = True
        '
        'P1_Res_MaxV
        '
        resources.ApplyResources(Me.P1_Res_MaxV, "P1_Res_MaxV")
        Me.P1_Res_MaxV.Name = "P1_Res_MaxV"
        Me.P1_Res_MaxV.ReadOnly = True
        '
        'P1_Res_Acc
        '
        resources.ApplyResources(Me.P1_Res_Acc, "P1_Res_Acc")
        Me.P1_Res_Acc.Name = "P1_Res_Acc"
        Me.P1_Res_Acc.ReadOnly = True
        '
        'P1_Res_AccT
        '
        resources.ApplyResources(Me.P1_Res_AccT, "P1_Res_AccT")
        Me.P1_Res_AccT.Name = "P1_Res_AccT"
        Me.P1_Res_AccT.ReadOnly = True
        '
        'Label32
        '
        resources.ApplyResources(Me.Label32, "Label32")
        Me.Label32.ForeColor = System.Drawing.Color.White
        Me.Label32.Name = "Label32"
        '
        'Label31
        '
        resources.ApplyResources(Me.Label31, "Label31")
        Me.Label31.ForeColor = System.Drawing.Color.White
        Me.Label31.Name = "Label31"
        '
        'Label30
        '
        resources.ApplyResources(Me.Label30, "Label30")
        Me.Label30.ForeColor = System.Drawing.Color.White
        Me.Label30.Name = "Label30"
        '
        'Label29
        '
        resources.ApplyResources(Me.Label29, "Label29")
        Me.Label29.ForeColor = System.Drawing.Color.White
        Me.Label29.Name = "Label29"
        '
        'Label28
        '
        resources.ApplyResources(Me.Label28, "Label28")
        Me.Label28.ForeColor = System.Drawing.Color.White
        Me.Label28.Name = "Label28"
        '
        'Label27
        '
        resources.ApplyResources(Me.Label27, "Label27")
        Me.Label27.ForeColor = System.Drawing.Color.White
        Me.Label27.Name = "Label27"
        '
        'CT1
        '
        resources.ApplyResources(Me.CT1, "CT1")
        Me.CT1.ForeColor = System.Drawing.Color.White
        Me.CT1.Name = "CT1"
        '
        'CF1
        '
        resources.ApplyResources(Me.CF1, "CF1")
        Me.CF1.ForeColor = System.Drawing.Color.White
        Me.CF1.Name = "CF1"
        '
        'PF1
        '
        resources.ApplyResources(Me.PF1, "PF1")
        Me.PF1.ForeColor = System.Drawing.Color.White
        Me.PF1.Name = "PF1"
        '
        'MS1
        '
        resources.ApplyResources(Me.MS1, "MS1")
        Me.MS1.ForeColor = System.Drawing.Color.White
        Me.MS1.Name = "MS1"
        '
        'ACC1
        '
        resources.ApplyResources(Me.ACC1, "ACC1")
        Me.ACC1.ForeColor = System.Drawing.Color.White
        Me.ACC1.Name = "ACC1"
        '
        'AT1
        '
        resources.ApplyResources(Me.AT1, "AT1")
        Me.AT1.ForeColor = System.Drawing.Color.White
        Me.AT1.Name = "AT1"
        '
        'P1_Panel
        '
        resources.ApplyResources(Me.P1_Panel, "P1_Panel")
        Me.P1_Panel.Controls.Add(Me.P1_MNoF, 6, 2)
        Me.P1_Panel.Controls.Add(Me.P1_MFF, 5, 2)
        Me.P1_Panel.Controls.Add(Me.P1_MSF, 4, 2)
        Me.P1_Panel.Controls.Add(Me.P1_MVT, 3, 2)
        Me.P1_Panel.Controls.Add(Me.P1_MDT, 2, 2)
        Me.P1_Panel.Controls.Add(Me.P1_ML, 1, 2)
        Me.P1_Panel.Controls.Add(Me.P1_MS, 0, 2)
        Me.P1_Panel.Controls.Add(Me.Label21, 6, 1)
        Me.P1_Panel.Controls.Add(Me.Label20, 5, 1)
        Me.P1_Panel.Controls.Add(Me.Label19, 4, 1)
        Me.P1_Panel.Controls.Add(Me.Label18, 3, 1)
        Me.P1_Panel.Controls.Add(Me.Label17, 2, 1)
        Me.P1_Panel.Controls.Add(Me.Label16, 1, 1)
        Me.P1_Panel.Controls.Add(Me.Label15, 0, 1)
        Me.P1_Panel.Controls.Add(Me.NOF1, 6, 0)
        Me.P1_Panel.Controls.Add(Me.FF1, 5, 0)
        Me.P1_Panel.Controls.Add(Me.SF1, 4, 0)
        Me.P1_Panel.Controls.Add(Me.MVT1, 3, 0)
        Me.P1_Panel.Controls.Add(Me.DT1, 2, 0)
        Me.P1_Panel.Controls.Add(Me.L1, 1, 0)
        Me.P1_Panel.Controls.Add(Me.S1, 0, 0)
        Me.P1_Panel.Name = "P1_Panel"
        '
        'P1_MNoF
        '
        resources.ApplyResources(Me.P1_MNoF, "P1_MNoF")
        Me.P1_MNoF.ForeColor = System.Drawing.Color.Black
        Me.P1_MNoF.Name = "P1_MNoF"
        '
        'P1_MFF
        '
        resources.ApplyResources(Me.P1_MFF, "P1_MFF")
        Me.P1_MFF.Name = "P1_MFF"
        '
        'P1_MSF
        '
        resources.ApplyResources(Me.P1_MSF, "P1_MSF")
        Me.P1_MSF.Name = "P1_MSF"
        '
        'P1_MVT
        '
        resources.ApplyResources(Me.P1_MVT, "P1_MVT")
        Me.P1_MVT.Name = "P1_MVT"
        '
        'P1_MDT
        '
        resources.ApplyResources(Me.P1_MDT, "P1_MDT")
        Me.P1_MDT.Name = "P1_MDT"
        '
        'P1_ML
        '
        resources.ApplyResources(Me.P1_ML, "P1_ML")
        Me.P1_ML.Name = "P1_ML"
        '
        'P1_MS
        '
        resources.ApplyResources(Me.P1_MS, "P1_MS")
        Me.P1_MS.Name = "P1_MS"
        '
        'Label21
        '
        resources.ApplyResources(Me.Label21, "Label21")
        Me.Label21.ForeColor = System.Drawing.Color.White
        Me.Label21.Name = "Label21"
        '
        'Label20
        '
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.ForeColor = System.Drawing.Color.White
        Me.Label20.Name = "Label20"
        '
        'Label19
        '
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.ForeColor = System.Drawing.Color.White
        Me.Label19.Name = "Label19"
        '
        'Label18
        '
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.ForeColor = System.Drawing.Color.White
        Me.Label18.Name = "Label18"
        '
        'Label17
        '
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.ForeColor = System.Drawing.Color.White
        Me.Label17.Name = "Label17"
        '
        'Label16
        '
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Name = "Label16"
        '
        'Label15
        '
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Name = "Label15"
        '
        'NOF1
        '
        resources.ApplyResources(Me.NOF1, "NOF1")
        Me.NOF1.ForeColor = System.Drawing.Color.White
        Me.NOF1.Name = "NOF1"
        '
        'FF1
        '
        resources.ApplyResources(Me.FF1, "FF1")
        Me.FF1.ForeColor = System.Drawing.Color.White
        Me.FF1.Name = "FF1"
        '
        'SF1
        '
        resources.ApplyResources(Me.SF1, "SF1")
        Me.SF1.ForeColor = System.Drawing.Color.White
        Me.SF1.Name = "SF1"
        '
        'MVT1
        '
        resources.ApplyResources(Me.MVT1, "MVT1")
        Me.MVT1.ForeColor = System.Drawing.Color.White
        Me.MVT1.Name = "MVT1"
        '
        'DT1
        '
        resources.ApplyResources(Me.DT1, "DT1")
        Me.DT1.ForeColor = System.Drawing.Color.White
        Me.DT1.Name = "DT1"
        '
        'L1
        '
        resources.ApplyResources(Me.L1, "L1")
        Me.L1.ForeColor = System.Drawing.Color.White
        Me.L1.Name = "L1"
        '
        'S1
        '
        resources.ApplyResources(Me.S1, "S1")
        Me.S1.ForeColor = System.Drawing.Color.White
        Me.S1.Name = "S1"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.Gray
        Me.TabPage2.Controls.Add(Me.P2_Chart)
        Me.TabPage2.Controls.Add(Me.TableLayoutPanel5)
        Me.TabPage2.Controls.Add(Me.P2_Panel)
        resources.ApplyResources(Me.TabPage2, "TabPage2")
        Me.TabPage2.Name = "TabPage2"
        '
        'P2_Chart
        '
        Me.P2_Chart.BackColor = System.Drawing.Color.DarkGray
        Me.P2_Chart.BorderlineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        ChartArea2.AxisX.IntervalAutoMode = System.Windows.Forms.DataVisualization.Charting.IntervalAutoMode.VariableCount
        ChartArea2.AxisX.IsMarginVisible = False
        ChartArea2.AxisX.MajorGrid.Interval = 0R
        ChartArea2.AxisX.MajorGrid.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Seconds
        ChartArea2.AxisX.Title = "Time(s)"
        ChartArea2.AxisY.Title = "Speed(m/s)"
        ChartArea2.BackColor = System.Drawing.Color.DimGray
        ChartArea2.BackSecondaryColor = System.Drawing.Color.Gray
        ChartArea2.Name = "ChartArea1"
        Me.P2_Chart.ChartAreas.Add(ChartArea2)
        resources.ApplyResources(Me.P2_Chart, "P2_Chart")
        Me.P2_Chart.Name = "P2_Chart"
        Series2.BorderWidth = 2
        Series2.ChartArea = "ChartArea1"
        Series2.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series2.Name = "Series1"
        Me.P2_Chart.Series.Add(Series2)
        '
        'TableLayoutPanel5
        '
        resources.ApplyResources(Me.TableLayoutPanel5, "TableLayoutPanel5")
        Me.TableLayoutPanel5.Controls.Add(Me.P2_Res_ContF, 4, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.P2_Res_MaxF, 3, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.P2_Res_MaxV, 2, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.P2_Res_Acc, 1, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.P2_Res_AccT, 0, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.Label48, 4, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.Label49, 3, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.Label50, 2, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.Label51, 1, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.Label52, 0, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.CF2, 4, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.PF2, 3, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.MS2, 2, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.ACC2, 1, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.AT2, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.MVT2, 5, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.Label53, 5, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.P2_Res_MVT, 5, 2)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        '
        'P2_Res_ContF
        '
        resources.ApplyResources(Me.P2_Res_ContF, "P2_Res_ContF")
        Me.P2_Res_ContF.Name = "P2_Res_ContF"
        Me.P2_Res_ContF.ReadOnly = True
        '
        'P2_Res_MaxF
        '
        resources.ApplyResources(Me.P2_Res_MaxF, "P2_Res_MaxF")
        Me.P2_Res_MaxF.Name = "P2_Res_MaxF"
        Me.P2_Res_MaxF.ReadOnly = True
        '
        'P2_Res_MaxV
        '
        resources.ApplyResources(Me.P2_Res_MaxV, "P2_Res_MaxV")
        Me.P2_Res_MaxV.Name = "P2_Res_MaxV"
        Me.P2_Res_MaxV.ReadOnly = True
        '
        'P2_Res_Acc
        '
        resources.ApplyResources(Me.P2_Res_Acc, "P2_Res_Acc")
        Me.P2_Res_Acc.Name = "P2_Res_Acc"
        Me.P2_Res_Acc.ReadOnly = True
        '
        'P2_Res_AccT
        '
        resources.ApplyResources(Me.P2_Res_AccT, "P2_Res_AccT")
        Me.P2_Res_AccT.Name = "P2_Res_AccT"
        Me.P2_Res_AccT.ReadOnly = True
        '
        'Label48
        '
        resources.ApplyResources(Me.Label48, "Label48")
        Me.Label48.ForeColor = System.Drawing.Color.White
        Me.Label48.Name = "Label48"
        '
        'Label49
        '
        resources.ApplyResources(Me.Label49, "Label49")
        Me.Label49.ForeColor = System.Drawing.Color.White
        Me.Label49.Name = "Label49"
        '
        'Label50
        '
        resources.ApplyResources(Me.Label50, "Label50")
        Me.Label50.ForeColor = System.Drawing.Color.White
        Me.Label50.Name = "Label50"
        '
        'Label51
        '
        resources.ApplyResources(Me.Label51, "Label51")
        Me.Label51.ForeColor = System.Drawing.Color.White
        Me.Label51.Name = "Label51"
        '
        'Label52
        '
        resources.ApplyResources(Me.Label52, "Label52")
        Me.Label52.ForeColor = System.Drawing.Color.White
        Me.Label52.Name = "Label52"
        '
        'CF2
        '
        resources.ApplyResources(Me.CF2, "CF2")
        Me.CF2.ForeColor = System.Drawing.Color.White
        Me.CF2.Name = "CF2"
        '
        'PF2
        '
        resources.ApplyResources(Me.PF2, "PF2")
        Me.PF2.ForeColor = System.Drawing.Color.White
        Me.PF2.Name = "PF2"
        '
        'MS2
        '
        resources.ApplyResources(Me.MS2, "MS2")
        Me.MS2.ForeColor = System.Drawing.Color.White
        Me.MS2.Name = "MS2"
        '
        'ACC2
        '
        resources.ApplyResources(Me.ACC2, "ACC2")
        Me.ACC2.ForeColor = System.Drawing.Color.White
        Me.ACC2.Name = "ACC2"
        '
        'AT2
        '
        resources.ApplyResources(Me.AT2, "AT2")
        Me.AT2.ForeColor = System.Drawing.Color.White
        Me.AT2.Name = "AT2"
        '
        'MVT2
        '
        resources.ApplyResources(Me.MVT2, "MVT2")
        Me.MVT2.ForeColor = System.Drawing.Color.White
        Me.MVT2.Name = "MVT2"
        '
        'Label53
        '
        resources.ApplyResources(Me.Label53, "Label53")
        Me.Label53.ForeColor = System.Drawing.Color.White
        Me.Label53.Name = "Label53"
        '
        'P2_Res_MVT
        '
        resources.ApplyResources(Me.P2_Res_MVT, "P2_Res_MVT")
        Me.P2_Res_MVT.Name = "P2_Res_MVT"
        Me.P2_Res_MVT.ReadOnly = True
        '
        'P2_Panel
        '
        resources.ApplyResources(Me.P2_Panel, "P2_Panel")
        Me.P2_Panel.Controls.Add(Me.P2_MNof, 6, 2)
        Me.P2_Panel.Controls.Add(Me.P2_MFF, 5, 2)
        Me.P2_Panel.Controls.Add(Me.P2_MSF, 4, 2)
        Me.P2_Panel.Controls.Add(Me.P2_MFreq, 3, 2)
        Me.P2_Panel.Controls.Add(Me.P2_MDT, 2, 2)
        Me.P2_Panel.Controls.Add(Me.P2_ML, 1, 2)
        Me.P2_Panel.Controls.Add(Me.P2_MS, 0, 2)
        Me.P2_Panel.Controls.Add(Me.Label33, 6, 1)
        Me.P2_Panel.Controls.Add(Me.Label34, 5, 1)
        Me.P2_Panel.Controls.Add(Me.Label35, 4, 1)
        Me.P2_Panel.Controls.Add(Me.Label36, 3, 1)
        Me.P2_Panel.Controls.Add(Me.Label37, 2, 1)
        Me.P2_Panel.Controls.Add(Me.Label38, 1, 1)
        Me.P2_Panel.Controls.Add(Me.Label39, 0, 1)
        Me.P2_Panel.Controls.Add(Me.NOF2, 6, 0)
        Me.P2_Panel.Controls.Add(Me.FF2, 5, 0)
        Me.P2_Panel.Controls.Add(Me.SF2, 4, 0)
        Me.P2_Panel.Controls.Add(Me.FREQ2, 3, 0)
        Me.P2_Panel.Controls.Add(Me.DT2, 2, 0)
        Me.P2_Panel.Controls.Add(Me.L2, 1, 0)
        Me.P2_Panel.Controls.Add(Me.S2, 0, 0)
        Me.P2_Panel.Name = "P2_Panel"
        '
        'P2_MNof
        '
        resources.ApplyResources(Me.P2_MNof, "P2_MNof")
        Me.P2_MNof.Name = "P2_MNof"
        '
        'P2_MFF
        '
        resources.ApplyResources(Me.P2_MFF, "P2_MFF")
        Me.P2_MFF.Name = "P2_MFF"
        '
        'P2_MSF
        '
        resources.ApplyResources(Me.P2_MSF, "P2_MSF")
        Me.P2_MSF.Name = "P2_MSF"
        '
        'P2_MFreq
        '
        resources.ApplyResources(Me.P2_MFreq, "P2_MFreq")
        Me.P2_MFreq.Name = "P2_MFreq"
        '
        'P2_MDT
        '
        resources.ApplyResources(Me.P2_MDT, "P2_MDT")
        Me.P2_MDT.Name = "P2_MDT"
        '
        'P2_ML
        '
        resources.ApplyResources(Me.P2_ML, "P2_ML")
        Me.P2_ML.Name = "P2_ML"
        '
        'P2_MS
        '
        resources.ApplyResources(Me.P2_MS, "P2_MS")
        Me.P2_MS.Name = "P2_MS"
        '
        'Label33
        '
        resources.ApplyResources(Me.Label33, "Label33")
        Me.Label33.ForeColor = System.Drawing.Color.White
        Me.Label33.Name = "Label33"
        '
        'Label34
        '
        resources.ApplyResources(Me.Label34, "Label34")
        Me.Label34.ForeColor = System.Drawing.Color.White
        Me.Label34.Name = "Label34"
        '
        'Label35
        '
        resources.ApplyResources(Me.Label35, "Label35")
        Me.Label35.ForeColor = System.Drawing.Color.White
        Me.Label35.Name = "Label35"
        '
        'Label36
        '
        resources.ApplyResources(Me.Label36, "Label36")
        Me.Label36.ForeColor = System.Drawing.Color.White
        Me.Label36.Name = "Label36"
        '
        'Label37
        '
        resources.ApplyResources(Me.Label37, "Label37")
        Me.Label37.ForeColor = System.Drawing.Color.White
        Me.Label37.Name = "Label37"
        '
        'Label38
        '
        resources.ApplyResources(Me.Label38, "Label38")
        Me.Label38.ForeColor = System.Drawing.Color.White
        Me.Label38.Name = "Label38"
        '
        'Label39
        '
        resources.ApplyResources(Me.Label39, "Label39")
        Me.Label39.ForeColor = System.Drawing.Color.White
        Me.Label39.Name = "Label39"
        '
        'NOF2
        '
        resources.ApplyResources(Me.NOF2, "NOF2")
        Me.NOF2.ForeColor = System.Drawing.Color.White
        Me.NOF2.Name = "NOF2"
        '
        'FF2
        '
        resources.ApplyResources(Me.FF2, "FF2")
        Me.FF2.ForeColor = System.Drawing.Color.White
        Me.FF2.Name = "FF2"
        '
        'SF2
        '
        resources.ApplyResources(Me.SF2, "SF2")
        Me.SF2.ForeColor = System.Drawing.Color.White
        Me.SF2.Name = "SF2"
        '
        'FREQ2
        '
        resources.ApplyResources(Me.FREQ2, "FREQ2")
        Me.FREQ2.ForeColor = System.Drawing.Color.White
        Me.FREQ2.Name = "FREQ2"
        '
        'DT2
        '
        resources.ApplyResources(Me.DT2, "DT2")
        Me.DT2.ForeColor = System.Drawing.Color.White
        Me.DT2.Name = "DT2"
        '
        'L2
        '
        resources.ApplyResources(Me.L2, "L2")
        Me.L2.ForeColor = System.Drawing.Color.White
        Me.L2.Name = "L2"
        '
        'S2
        '
        resources.ApplyResources(Me.S2, "S2")
        Me.S2.ForeColor = System.Drawing.Color.White
        Me.S2.Name = "S2"
        '
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.Color.Gray
        Me.TabPage5.Controls.Add(Me.P3_Chart)
        Me.TabPage5.Controls.Add(Me.TableLayoutPanel7)
        Me.TabPage5.Controls.Add(Me.P3_Panel)
        resources.ApplyResources(Me.TabPage5, "TabPage5")
        Me.TabPage5.Name = "TabPage5"
        '
        'P3_Chart
        '
        Me.P3_Chart.BackColor = System.Drawing.Color.DarkGray
        Me.P3_Chart.BorderlineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        ChartArea3.AxisX.IntervalAutoMode = System.Windows.Forms.DataVisualization.Charting.IntervalAutoMode.VariableCount
        ChartArea3.AxisX.IsMarginVisible = False
        ChartArea3.AxisX.MajorGrid.Interval = 0R
        ChartArea3.AxisX.MajorGrid.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Seconds
        ChartArea3.AxisX.Title = "Time(s)"
        ChartArea3.AxisY.Title = "Speed(m/s)"
        ChartArea3.BackColor = System.Drawing.Color.DimGray
        ChartArea3.BackSecondaryColor = System.Drawing.Color.Gray
        ChartArea3.Name = "ChartArea1"
        Me.P3_Chart.ChartAreas.Add(ChartArea3)
        resources.ApplyResources(Me.P3_Chart, "P3_Chart")
        Me.P3_Chart.Name = "P3_Chart"
        Series3.BorderWidth = 2
        Series3.ChartArea = "ChartArea1"
        Series3.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series3.Name = "Series1"
        Me.P3_Chart.Series.Add(Series3)
        '
        'TableLayoutPanel7
        '
        resources.ApplyResources(Me.TableLayoutPanel7, "TableLayoutPanel7")
        Me.TableLayoutPanel7.Controls.Add(Me.P3_Res_AccT, 0, 2)
        Me.TableLayoutPanel7.Controls.Add(Me.Label77, 0, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.P3_Res_CycT, 4, 2)
        Me.TableLayoutPanel7.Controls.Add(Me.CT3, 4, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.Label76, 4, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.AT3, 0, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.MVT3, 5, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.Label84, 5, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.P3_Res_MVT, 5, 2)
        Me.TableLayoutPanel7.Controls.Add(Me.MS3, 1, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.Label75, 1, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.P3_Res_MaxV, 1, 2)
        Me.TableLayoutPanel7.Controls.Add(Me.PF3, 2, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.Label74, 2, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.P3_Res_MaxF, 2, 2)
        Me.TableLayoutPanel7.Controls.Add(Me.CF3, 3, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.Label73, 3, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.P3_Res_ContF, 3, 2)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        '
        'P3_Res_AccT
        '
        resources.ApplyResources(Me.P3_Res_AccT, "P3_Res_AccT")
        Me.P3_Res_AccT.Name = "P3_Res_AccT"
        Me.P3_Res_AccT.ReadOnly = True
        '
        'Label77
        '
        resources.ApplyResources(Me.Label77, "Label77")
        Me.Label77.ForeColor = System.Drawing.Color.White
        Me.Label77.Name = "Label77"
        '
        'P3_Res_CycT
        '
        resources.ApplyResources(Me.P3_Res_CycT, "P3_Res_CycT")
        Me.P3_Res_CycT.Name = "P3_Res_CycT"
        Me.P3_Res_CycT.ReadOnly = True
        '
        'CT3
        '
        resources.ApplyResources(Me.CT3, "CT3")
        Me.CT3.ForeColor = System.Drawing.Color.White
        Me.CT3.Name = "CT3"
        '
        'Label76
        '
        resources.ApplyResources(Me.Label76, "Label76")
        Me.Label76.ForeColor = System.Drawing.Color.White
        Me.Label76.Name = "Label76"
        '
        'AT3
        '
        resources.ApplyResources(Me.AT3, "AT3")
        Me.AT3.ForeColor = System.Drawing.Color.White
        Me.AT3.Name = "AT3"
        '
        'MVT3
        '
        resources.ApplyResources(Me.MVT3, "MVT3")
        Me.MVT3.ForeColor = System.Drawing.Color.White
        Me.MVT3.Name = "MVT3"
        '
        'Label84
        '
        resources.ApplyResources(Me.Label84, "Label84")
        Me.Label84.ForeColor = System.Drawing.Color.White
        Me.Label84.Name = "Label84"
        '
        'P3_Res_MVT
        '
        resources.ApplyResources(Me.P3_Res_MVT, "P3_Res_MVT")
        Me.P3_Res_MVT.Name = "P3_Res_MVT"
        Me.P3_Res_MVT.ReadOnly = True
        '
        'MS3
        '
        resources.ApplyResources(Me.MS3, "MS3")
        Me.MS3.ForeColor = System.Drawing.Color.White
        Me.MS3.Name = "MS3"
        '
        'Label75
        '
        resources.ApplyResources(Me.Label75, "Label75")
        Me.Label75.ForeColor = System.Drawing.Color.White
        Me.Label75.Name = "Label75"
        '
        'P3_Res_MaxV
        '
        resources.ApplyResources(Me.P3_Res_MaxV, "P3_Res_MaxV")
        Me.P3_Res_MaxV.Name = "P3_Res_MaxV"
        Me.P3_Res_MaxV.ReadOnly = True
        '
        'PF3
        '
        resources.ApplyResources(Me.PF3, "PF3")
        Me.PF3.ForeColor = System.Drawing.Color.White
        Me.PF3.Name = "PF3"
        '
        'Label74
        '
        resources.ApplyResources(Me.Label74, "Label74")
        Me.Label74.ForeColor = System.Drawing.Color.White
        Me.Label74.Name = "Label74"
        '
        'P3_Res_MaxF
        '
        resources.ApplyResources(Me.P3_Res_MaxF, "P3_Res_MaxF")
        Me.P3_Res_MaxF.Name = "P3_Res_MaxF"
        Me.P3_Res_MaxF.ReadOnly = True
        '
        'CF3
        '
        resources.ApplyResources(Me.CF3, "CF3")
        Me.CF3.ForeColor = System.Drawing.Color.White
        Me.CF3.Name = "CF3"
        '
        'Label73
        '
        resources.ApplyResources(Me.Label73, "Label73")
        Me.Label73.ForeColor = System.Drawing.Color.White
        Me.Label73.Name = "Label73"
        '
        'P3_Res_ContF
        '
        resources.ApplyResources(Me.P3_Res_ContF, "P3_Res_ContF")
        Me.P3_Res_ContF.Name = "P3_Res_ContF"
        Me.P3_Res_ContF.ReadOnly = True
        '
        'P3_Panel
        '
        resources.ApplyResources(Me.P3_Panel, "P3_Panel")
        Me.P3_Panel.Controls.Add(Me.P3_MNof, 6, 2)
        Me.P3_Panel.Controls.Add(Me.P3_MFF, 5, 2)
        Me.P3_Panel.Controls.Add(Me.P3_MSF, 4, 2)
        Me.P3_Panel.Controls.Add(Me.P3_MAcc, 3, 2)
        Me.P3_Panel.Controls.Add(Me.P3_MDT, 2, 2)
        Me.P3_Panel.Controls.Add(Me.P3_ML, 1, 2)
        Me.P3_Panel.Controls.Add(Me.P3_MS, 0, 2)
        Me.P3_Panel.Controls.Add(Me.Label59, 6, 1)
        Me.P3_Panel.Controls.Add(Me.Label60, 5, 1)
        Me.P3_Panel.Controls.Add(Me.Label61, 4, 1)
        Me.P3_Panel.Controls.Add(Me.Label62, 3, 1)
        Me.P3_Panel.Controls.Add(Me.Label63, 2, 1)
        Me.P3_Panel.Controls.Add(Me.Label64, 1, 1)
        Me.P3_Panel.Controls.Add(Me.Label65, 0, 1)
        Me.P3_Panel.Controls.Add(Me.NOF3, 6, 0)
        Me.P3_Panel.Controls.Add(Me.FF3, 5, 0)
        Me.P3_Panel.Controls.Add(Me.SF3, 4, 0)
        Me.P3_Panel.Controls.Add(Me.ACC3, 3, 0)
        Me.P3_Panel.Controls.Add(Me.DT3, 2, 0)
        Me.P3_Panel.Controls.Add(Me.L3, 1, 0)
        Me.P3_Panel.Controls.Add(Me.S3, 0, 0)
        Me.P3_Panel.Name = "P3_Panel"
        '
        'P3_MNof
        '
        resources.ApplyResources(Me.P3_MNof, "P3_MNof")
        Me.P3_MNof.Name = "P3_MNof"
        '
        'P3_MFF
        '
        resources.ApplyResources(Me.P3_MFF, "P3_MFF")
        Me.P3_MFF.Name = "P3_MFF"
        '
        'P3_MSF
        '
        resources.ApplyResources(Me.P3_MSF, "P3_MSF")
        Me.P3_MSF.Name = "P3_MSF"
        '
        'P3_MAcc
        '
        resources.ApplyResources(Me.P3_MAcc, "P3_MAcc")
        Me.P3_MAcc.Name = "P3_MAcc"
        '
        'P3_MDT
        '
        resources.ApplyResources(Me.P3_MDT, "P3_MDT")
        Me.P3_MDT.Name = "P3_MDT"
        '
        'P3_ML
        '
        resources.ApplyResources(Me.P3_ML, "P3_ML")
        Me.P3_ML.Name = "P3_ML"
        '
        'P3_MS
        '
        resources.ApplyResources(Me.P3_MS, "P3_MS")
        Me.P3_MS.Name = "P3_MS"
        '
        'Label59
        '
        resources.ApplyResources(Me.Label59, "Label59")
        Me.Label59.ForeColor = System.Drawing.Color.White
        Me.Label59.Name = "Label59"
        '
        'Label60
        '
        resources.ApplyResources(Me.Label60, "Label60")
        Me.Label60.ForeColor = System.Drawing.Color.White
        Me.Label60.Name = "Label60"
        '
        'Label61
        '
        resources.ApplyResources(Me.Label61, "Label61")
        Me.Label61.ForeColor = System.Drawing.Color.White
        Me.Label61.Name = "Label61"
        '
        'Label62
        '
        resources.ApplyResources(Me.Label62, "Label62")
        Me.Label62.ForeColor = System.Drawing.Color.White
        Me.Label62.Name = "Label62"
        '
        'Label63
        '
        resources.ApplyResources(Me.Label63, "Label63")
        Me.Label63.ForeColor = System.Drawing.Color.White
        Me.Label63.Name = "Label63"
        '
        'Label64
        '
        resources.ApplyResources(Me.Label64, "Label64")
        Me.Label64.ForeColor = System.Drawing.Color.White
        Me.Label64.Name = "Label64"
        '
        'Label65
        '
        resources.ApplyResources(Me.Label65, "Label65")
        Me.Label65.ForeColor = System.Drawing.Color.White
        Me.Label65.Name = "Label65"
        '
        'NOF3
        '
        resources.ApplyResources(Me.NOF3, "NOF3")
        Me.NOF3.ForeColor = System.Drawing.Color.White
        Me.NOF3.Name = "NOF3"
        '
        'FF3
        '
        resources.ApplyResources(Me.FF3, "FF3")
        Me.FF3.ForeColor = System.Drawing.Color.White
        Me.FF3.Name = "FF3"
        '
        'SF3
        '
        resources.ApplyResources(Me.SF3, "SF3")
        Me.SF3.ForeColor = System.Drawing.Color.White
        Me.SF3.Name = "SF3"
        '
        'ACC3
        '
        resources.ApplyResources(Me.ACC3, "ACC3")
        Me.ACC3.ForeColor = System.Drawing.Color.White
        Me.ACC3.Name = "ACC3"
        '
        'DT3
        '
        resources.ApplyResources(Me.DT3, "DT3")
        Me.DT3.ForeColor = System.Drawing.Color.White
        Me.DT3.Name = "DT3"
        '
        'L3
        '
        resources.ApplyResources(Me.L3, "L3")
        Me.L3.ForeColor = System.Drawing.Color.White
        Me.L3.Name = "L3"
        '
        'S3
        '
        resources.ApplyResources(Me.S3, "S3")
        Me.S3.ForeColor = System.Drawing.Color.White
        Me.S3.Name = "S3"
        '
        'TabPage6
        '
        Me.TabPage6.BackColor = System.Drawing.Color.Gray
        Me.TabPage6.Controls.Add(Me.C1_Chart)
        Me.TabPage6.Controls.Add(Me.TableLayoutPanel9)
        Me.TabPage6.Controls.Add(Me.C1_Panel)
        resources.ApplyResources(Me.TabPage6, "TabPage6")
        Me.TabPage6.Name = "TabPage6"
        '
        'C1_Chart
        '
        Me.C1_Chart.BackColor = System.Drawing.Color.DarkGray
        Me.C1_Chart.BorderlineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        ChartArea4.AxisX.IntervalAutoMode = System.Windows.Forms.DataVisualization.Charting.IntervalAutoMode.VariableCount
        ChartArea4.AxisX.IsMarginVisible = False
        ChartArea4.AxisX.MajorGrid.Interval = 0R
        ChartArea4.AxisX.MajorGrid.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Seconds
        ChartArea4.AxisX.Title = "Time(s)"
        ChartArea4.AxisY.Title = "Speed(m/s)"
        ChartArea4.BackColor = System.Drawing.Color.DimGray
        ChartArea4.BackSecondaryColor = System.Drawing.Color.Gray
        ChartArea4.Name = "ChartArea1"
        Me.C1_Chart.ChartAreas.Add(ChartArea4)
        resources.ApplyResources(Me.C1_Chart, "C1_Chart")
        Me.C1_Chart.Name = "C1_Chart"
        Series4.BorderWidth = 2
        Series4.ChartArea = "ChartArea1"
        Series4.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series4.Name = "Series1"
        Me.C1_Chart.Series.Add(Series4)
        '
        'TableLayoutPanel9
        '
        resources.ApplyResources(Me.TableLayoutPanel9, "TableLayoutPanel9")
        Me.TableLayoutPanel9.Controls.Add(Me.C1_Res_CycT, 6, 2)
        Me.TableLayoutPanel9.Controls.Add(Me.Label114, 6, 1)
        Me.TableLayoutPanel9.Controls.Add(Me.CT4, 6, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.C1_Res_CS, 0, 2)
        Me.TableLayoutPanel9.Controls.Add(Me.Label101, 0, 1)
        Me.TableLayoutPanel9.Controls.Add(Me.C1_Res_MaxF, 4, 2)
        Me.TableLayoutPanel9.Controls.Add(Me.PF4, 4, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.Label103, 4, 1)
        Me.TableLayoutPanel9.Controls.Add(Me.CS4, 0, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.CF4, 5, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.Label106, 5, 1)
        Me.TableLayoutPanel9.Controls.Add(Me.C1_Res_ContF, 5, 2)
        Me.TableLayoutPanel9.Controls.Add(Me.CRT4, 1, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.Label108, 1, 1)
        Me.TableLayoutPanel9.Controls.Add(Me.C1_Res_CT, 1, 2)
        Me.TableLayoutPanel9.Controls.Add(Me.AT4, 2, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.Label110, 2, 1)
        Me.TableLayoutPanel9.Controls.Add(Me.C1_Res_AccT, 2, 2)
        Me.TableLayoutPanel9.Controls.Add(Me.MS4, 3, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.Label112, 3, 1)
        Me.TableLayoutPanel9.Controls.Add(Me.C1_Res_MaxV, 3, 2)
        Me.TableLayoutPanel9.Name = "TableLayoutPanel9"
        '
        'C1_Res_CycT
        '
        resources.ApplyResources(Me.C1_Res_CycT, "C1_Res_CycT")
        Me.C1_Res_CycT.Name = "C1_Res_CycT"
        Me.C1_Res_CycT.ReadOnly = True
        '
        'Label114
        '
        resources.ApplyResources(Me.Label114, "Label114")
        Me.Label114.ForeColor = System.Drawing.Color.White
        Me.Label114.Name = "Label114"
        '
        'CT4
        '
        resources.ApplyResources(Me.CT4, "CT4")
        Me.CT4.ForeColor = System.Drawing.Color.White
        Me.CT4.Name = "CT4"
        '
        'C1_Res_CS
        '
        resources.ApplyResources(Me.C1_Res_CS, "C1_Res_CS")
        Me.C1_Res_CS.Name = "C1_Res_CS"
        Me.C1_Res_CS.ReadOnly = True
        '
        'Label101
        '
        resources.ApplyResources(Me.Label101, "Label101")
        Me.Label101.ForeColor = System.Drawing.Color.White
        Me.Label101.Name = "Label101"
        '
        'C1_Res_MaxF
        '
        resources.ApplyResources(Me.C1_Res_MaxF, "C1_Res_MaxF")
        Me.C1_Res_MaxF.Name = "C1_Res_MaxF"
        Me.C1_Res_MaxF.ReadOnly = True
        '
        'PF4
        '
        resources.ApplyResources(Me.PF4, "PF4")
        Me.PF4.ForeColor = System.Drawing.Color.White
        Me.PF4.Name = "PF4"
        '
        'Label103
        '
        resources.ApplyResources(Me.Label103, "Label103")
        Me.Label103.ForeColor = System.Drawing.Color.White
        Me.Label103.Name = "Label103"
        '
        'CS4
        '
        resources.ApplyResources(Me.CS4, "CS4")
        Me.CS4.ForeColor = System.Drawing.Color.White
        Me.CS4.Name = "CS4"
        '
        'CF4
        '
        resources.ApplyResources(Me.CF4, "CF4")
        Me.CF4.ForeColor = System.Drawing.Color.White
        Me.CF4.Name = "CF4"
        '
        'Label106
        '
        resources.ApplyResources(Me.Label106, "Label106")
        Me.Label106.ForeColor = System.Drawing.Color.White
        Me.Label106.Name = "Label106"
        '
        'C1_Res_ContF
        '
        resources.ApplyResources(Me.C1_Res_ContF, "C1_Res_ContF")
        Me.C1_Res_ContF.Name = "C1_Res_ContF"
        Me.C1_Res_ContF.ReadOnly = True
        '
        'CRT4
        '
        resources.ApplyResources(Me.CRT4, "CRT4")
        Me.CRT4.ForeColor = System.Drawing.Color.White
        Me.CRT4.Name = "CRT4"
        '
        'Label108
        '
        resources.ApplyResources(Me.Label108, "Label108")
        Me.Label108.ForeColor = System.Drawing.Color.White
        Me.Label108.Name = "Label108"
        '
        'C1_Res_CT
        '
        resources.ApplyResources(Me.C1_Res_CT, "C1_Res_CT")
        Me.C1_Res_CT.Name = "C1_Res_CT"
        Me.C1_Res_CT.ReadOnly = True
        '
        'AT4
        '
        resources.ApplyResources(Me.AT4, "AT4")
        Me.AT4.ForeColor = System.Drawing.Color.White
        Me.AT4.Name = "AT4"
        '
        'Label110
        '
        resources.ApplyResources(Me.Label110, "Label110")
        Me.Label110.ForeColor = System.Drawing.Color.White
        Me.Label110.Name = "Label110"
        '
        'C1_Res_AccT
        '
        resources.ApplyResources(Me.C1_Res_AccT, "C1_Res_AccT")
        Me.C1_Res_AccT.Name = "C1_Res_AccT"
        Me.C1_Res_AccT.ReadOnly = True
        '
        'MS4
        '
        resources.ApplyResources(Me.MS4, "MS4")
        Me.MS4.ForeColor = System.Drawing.Color.White
        Me.MS4.Name = "MS4"
        '
        'Label112
        '
        resources.ApplyResources(Me.Label112, "Label112")
        Me.Label112.ForeColor = System.Drawing.Color.White
        Me.Label112.Name = "Label112"
        '
        'C1_Res_MaxV
        '
        resources.ApplyResources(Me.C1_Res_MaxV, "C1_Res_MaxV")
        Me.C1_Res_MaxV.Name = "C1_Res_MaxV"
        Me.C1_Res_MaxV.ReadOnly = True
        '
        'C1_Panel
        '
        resources.ApplyResources(Me.C1_Panel, "C1_Panel")
        Me.C1_Panel.Controls.Add(Me.C1_MVT, 3, 2)
        Me.C1_Panel.Controls.Add(Me.C1_MDT, 2, 2)
        Me.C1_Panel.Controls.Add(Me.C1_ML, 1, 2)
        Me.C1_Panel.Controls.Add(Me.C1_MS, 0, 2)
        Me.C1_Panel.Controls.Add(Me.Label88, 3, 1)
        Me.C1_Panel.Controls.Add(Me.Label89, 2, 1)
        Me.C1_Panel.Controls.Add(Me.Label90, 1, 1)
        Me.C1_Panel.Controls.Add(Me.Label91, 0, 1)
        Me.C1_Panel.Controls.Add(Me.MVT4, 3, 0)
        Me.C1_Panel.Controls.Add(Me.DT4, 2, 0)
        Me.C1_Panel.Controls.Add(Me.L4, 1, 0)
        Me.C1_Panel.Controls.Add(Me.S4, 0, 0)
        Me.C1_Panel.Controls.Add(Me.ACC4, 4, 0)
        Me.C1_Panel.Controls.Add(Me.SF4, 5, 0)
        Me.C1_Panel.Controls.Add(Me.NOF4, 7, 0)
        Me.C1_Panel.Controls.Add(Me.FF4, 6, 0)
        Me.C1_Panel.Controls.Add(Me.Label99, 4, 1)
        Me.C1_Panel.Controls.Add(Me.Label87, 5, 1)
        Me.C1_Panel.Controls.Add(Me.Label85, 7, 1)
        Me.C1_Panel.Controls.Add(Me.Label86, 6, 1)
        Me.C1_Panel.Controls.Add(Me.C1_MNof, 7, 2)
        Me.C1_Panel.Controls.Add(Me.C1_MFF, 6, 2)
        Me.C1_Panel.Controls.Add(Me.C1_MAcc, 4, 2)
        Me.C1_Panel.Controls.Add(Me.C1_MSF, 5, 2)
        Me.C1_Panel.Name = "C1_Panel"
        '
        'C1_MVT
        '
        resources.ApplyResources(Me.C1_MVT, "C1_MVT")
        Me.C1_MVT.Name = "C1_MVT"
        '
        'C1_MDT
        '
        resources.ApplyResources(Me.C1_MDT, "C1_MDT")
        Me.C1_MDT.Name = "C1_MDT"
        '
        'C1_ML
        '
        resources.ApplyResources(Me.C1_ML, "C1_ML")
        Me.C1_ML.Name = "C1_ML"
        '
        'C1_MS
        '
        resources.ApplyResources(Me.C1_MS, "C1_MS")
        Me.C1_MS.Name = "C1_MS"
        '
        'Label88
        '
        resources.ApplyResources(Me.Label88, "Label88")
        Me.Label88.ForeColor = System.Drawing.Color.White
        Me.Label88.Name = "Label88"
        '
        'Label89
        '
        resources.ApplyResources(Me.Label89, "Label89")
        Me.Label89.ForeColor = System.Drawing.Color.White
        Me.Label89.Name = "Label89"
        '
        'Label90
        '
        resources.ApplyResources(Me.Label90, "Label90")
        Me.Label90.ForeColor = System.Drawing.Color.White
        Me.Label90.Name = "Label90"
        '
        'Label91
        '
        resources.ApplyResources(Me.Label91, "Label91")
        Me.Label91.ForeColor = System.Drawing.Color.White
        Me.Label91.Name = "Label91"
        '
        'MVT4
        '
        resources.ApplyResources(Me.MVT4, "MVT4")
        Me.MVT4.ForeColor = System.Drawing.Color.White
        Me.MVT4.Name = "MVT4"
        '
        'DT4
        '
        resources.ApplyResources(Me.DT4, "DT4")
        Me.DT4.ForeColor = System.Drawing.Color.White
        Me.DT4.Name = "DT4"
        '
        'L4
        '
        resources.ApplyResources(Me.L4, "L4")
        Me.L4.ForeColor = System.Drawing.Color.White
        Me.L4.Name = "L4"
        '
        'S4
        '
        resources.ApplyResources(Me.S4, "S4")
        Me.S4.ForeColor = System.Drawing.Color.White
        Me.S4.Name = "S4"
        '
        'ACC4
        '
        resources.ApplyResources(Me.ACC4, "ACC4")
        Me.ACC4.ForeColor = System.Drawing.Color.White
        Me.ACC4.Name = "ACC4"
        '
        'SF4
        '
        resources.ApplyResources(Me.SF4, "SF4")
        Me.SF4.ForeColor = System.Drawing.Color.White
        Me.SF4.Name = "SF4"
        '
        'NOF4
        '
        resources.ApplyResources(Me.NOF4, "NOF4")
        Me.NOF4.ForeColor = System.Drawing.Color.White
        Me.NOF4.Name = "NOF4"
        '
        'FF4
        '
        resources.ApplyResources(Me.FF4, "FF4")
        Me.FF4.ForeColor = System.Drawing.Color.White
        Me.FF4.Name = "FF4"
        '
        'Label99
        '
        resources.ApplyResources(Me.Label99, "Label99")
        Me.Label99.ForeColor = System.Drawing.Color.White
        Me.Label99.Name = "Label99"
        '
        'Label87
        '
        resources.ApplyResources(Me.Label87, "Label87")
        Me.Label87.ForeColor = System.Drawing.Color.White
        Me.Label87.Name = "Label87"
        '
        'Label85
        '
        resources.ApplyResources(Me.Label85, "Label85")
        Me.Label85.ForeColor = System.Drawing.Color.White
        Me.Label85.Name = "Label85"
        '
        'Label86
        '
        resources.ApplyResources(Me.Label86, "Label86")
        Me.Label86.ForeColor = System.Drawing.Color.White
        Me.Label86.Name = "Label86"
        '
        'C1_MNof
        '
        resources.ApplyResources(Me.C1_MNof, "C1_MNof")
        Me.C1_MNof.Name = "C1_MNof"
        '
        'C1_MFF
        '
        resources.ApplyResources(Me.C1_MFF, "C1_MFF")
        Me.C1_MFF.Name = "C1_MFF"
        '
        'C1_MAcc
        '
        resources.ApplyResources(Me.C1_MAcc, "C1_MAcc")
        Me.C1_MAcc.Name = "C1_MAcc"
        '
        'C1_MSF
        '
        resources.ApplyResources(Me.C1_MSF, "C1_MSF")
        Me.C1_MSF.Name = "C1_MSF"
        '
        'TabPage7
        '
        Me.TabPage7.BackColor = System.Drawing.Color.Gray
        Me.TabPage7.Controls.Add(Me.C2_Chart)
        Me.TabPage7.Controls.Add(Me.dasf)
        Me.TabPage7.Controls.Add(Me.C2_Panel)
        resources.ApplyResources(Me.TabPage7, "TabPage7")
        Me.TabPage7.Name = "TabPage7"
        '
        'C2_Chart
        '
        Me.C2_Chart.BackColor = System.Drawing.Color.DarkGray
        Me.C2_Chart.BorderlineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        ChartArea5.AxisX.IntervalAutoMode = System.Windows.Forms.DataVisualization.Charting.IntervalAutoMode.VariableCount
        ChartArea5.AxisX.IsMarginVisible = False
        ChartArea5.AxisX.MajorGrid.Interval = 0R
        ChartArea5.AxisX.MajorGrid.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Seconds
        ChartArea5.AxisX.Title = "Time(s)"
        ChartArea5.AxisY.Title = "Speed(m/s)"
        ChartArea5.BackColor = System.Drawing.Color.DimGray
        ChartArea5.BackSecondaryColor = System.Drawing.Color.Gray
        ChartArea5.Name = "ChartArea1"
        Me.C2_Chart.ChartAreas.Add(ChartArea5)
        resources.ApplyResources(Me.C2_Chart, "C2_Chart")
        Me.C2_Chart.Name = "C2_Chart"
        Series5.BorderWidth = 2
        Series5.ChartArea = "ChartArea1"
        Series5.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series5.Name = "Series1"
        Me.C2_Chart.Series.Add(Series5)
        '
        'dasf
        '
        resources.ApplyResources(Me.dasf, "dasf")
        Me.dasf.Controls.Add(Me.C2_Res_CycT, 6, 2)
        Me.dasf.Controls.Add(Me.Label131, 6, 1)
        Me.dasf.Controls.Add(Me.CT5, 6, 0)
        Me.dasf.Controls.Add(Me.C2_Res_CS, 0, 2)
        Me.dasf.Controls.Add(Me.Label133, 0, 1)
        Me.dasf.Controls.Add(Me.C2_Res_MaxF, 4, 2)
        Me.dasf.Controls.Add(Me.PF5, 4, 0)
        Me.dasf.Controls.Add(Me.Label135, 4, 1)
        Me.dasf.Controls.Add(Me.CS5, 0, 0)
        Me.dasf.Controls.Add(Me.CF5, 5, 0)
        Me.dasf.Controls.Add(Me.Label138, 5, 1)
        Me.dasf.Controls.Add(Me.C2_Res_ContF, 5, 2)
        Me.dasf.Controls.Add(Me.CRT5, 1, 0)
        Me.dasf.Controls.Add(Me.Label140, 1, 1)
        Me.dasf.Controls.Add(Me.C2_Res_CT, 1, 2)
        Me.dasf.Controls.Add(Me.MVT5, 2, 0)
        Me.dasf.Controls.Add(Me.Label142, 2, 1)
        Me.dasf.Controls.Add(Me.C2_Res_MVT, 2, 2)
        Me.dasf.Controls.Add(Me.ACC5, 3, 0)
        Me.dasf.Controls.Add(Me.Label144, 3, 1)
        Me.dasf.Controls.Add(Me.C2_Res_Acc, 3, 2)
        Me.dasf.Name = "dasf"
        '
        'C2_Res_CycT
        '
        resources.ApplyResources(Me.C2_Res_CycT, "C2_Res_CycT")
        Me.C2_Res_CycT.Name = "C2_Res_CycT"
        Me.C2_Res_CycT.ReadOnly = True
        '
        'Label131
        '
        resources.ApplyResources(Me.Label131, "Label131")
        Me.Label131.ForeColor = System.Drawing.Color.White
        Me.Label131.Name = "Label131"
        '
        'CT5
        '
        resources.ApplyResources(Me.CT5, "CT5")
        Me.CT5.ForeColor = System.Drawing.Color.White
        Me.CT5.Name = "CT5"
        '
        'C2_Res_CS
        '
        resources.ApplyResources(Me.C2_Res_CS, "C2_Res_CS")
        Me.C2_Res_CS.Name = "C2_Res_CS"
        Me.C2_Res_CS.ReadOnly = True
        '
        'Label133
        '
        resources.ApplyResources(Me.Label133, "Label133")
        Me.Label133.ForeColor = System.Drawing.Color.White
        Me.Label133.Name = "Label133"
        '
        'C2_Res_MaxF
        '
        resources.ApplyResources(Me.C2_Res_MaxF, "C2_Res_MaxF")
        Me.C2_Res_MaxF.Name = "C2_Res_MaxF"
        Me.C2_Res_MaxF.ReadOnly = True
        '
        'PF5
        '
        resources.ApplyResources(Me.PF5, "PF5")
        Me.PF5.ForeColor = System.Drawing.Color.White
        Me.PF5.Name = "PF5"
        '
        'Label135
        '
        resources.ApplyResources(Me.Label135, "Label135")
        Me.Label135.ForeColor = System.Drawing.Color.White
        Me.Label135.Name = "Label135"
        '
        'CS5
        '
        resources.ApplyResources(Me.CS5, "CS5")
        Me.CS5.ForeColor = System.Drawing.Color.White
        Me.CS5.Name = "CS5"
        '
        'CF5
        '
        resources.ApplyResources(Me.CF5, "CF5")
        Me.CF5.ForeColor = System.Drawing.Color.White
        Me.CF5.Name = "CF5"
        '
        'Label138
        '
        resources.ApplyResources(Me.Label138, "Label138")
        Me.Label138.ForeColor = System.Drawing.Color.White
        Me.Label138.Name = "Label138"
        '
        'C2_Res_ContF
        '
        resources.ApplyResources(Me.C2_Res_ContF, "C2_Res_ContF")
        Me.C2_Res_ContF.Name = "C2_Res_ContF"
        Me.C2_Res_ContF.ReadOnly = True
        '
        'CRT5
        '
        resources.ApplyResources(Me.CRT5, "CRT5")
        Me.CRT5.ForeColor = System.Drawing.Color.White
        Me.CRT5.Name = "CRT5"
        '
        'Label140
        '
        resources.ApplyResources(Me.Label140, "Label140")
        Me.Label140.ForeColor = System.Drawing.Color.White
        Me.Label140.Name = "Label140"
        '
        'C2_Res_CT
        '
        resources.ApplyResources(Me.C2_Res_CT, "C2_Res_CT")
        Me.C2_Res_CT.Name = "C2_Res_CT"
        Me.C2_Res_CT.ReadOnly = True
        '
        'MVT5
        '
        resources.ApplyResources(Me.MVT5, "MVT5")
        Me.MVT5.ForeColor = System.Drawing.Color.White
        Me.MVT5.Name = "MVT5"
        '
        'Label142
        '
        resources.ApplyResources(Me.Label142, "Label142")
        Me.Label142.ForeColor = System.Drawing.Color.White
        Me.Label142.Name = "Label142"
        '
        'C2_Res_MVT
        '
        resources.ApplyResources(Me.C2_Res_MVT, "C2_Res_MVT")
        Me.C2_Res_MVT.Name = "C2_Res_MVT"
        Me.C2_Res_MVT.ReadOnly = True
        '
        'ACC5
        '
        resources.ApplyResources(Me.ACC5, "ACC5")
        Me.ACC5.ForeColor = System.Drawing.Color.White
        Me.ACC5.Name = "ACC5"
        '
        'Label144
        '
        resources.ApplyResources(Me.Label144, "Label144")
        Me.Label144.ForeColor = System.Drawing.Color.White
        Me.Label144.Name = "Label144"
        '
        'C2_Res_Acc
        '
        resources.ApplyResources(Me.C2_Res_Acc, "C2_Res_Acc")
        Me.C2_Res_Acc.Name = "C2_Res_Acc"
        Me.C2_Res_Acc.ReadOnly = True
        '
        'C2_Panel
        '
        resources.ApplyResources(Me.C2_Panel, "C2_Panel")
        Me.C2_Panel.Controls.Add(Me.C2_AccT, 3, 2)
        Me.C2_Panel.Controls.Add(Me.C2_MDT, 2, 2)
        Me.C2_Panel.Controls.Add(Me.C2_ML, 1, 2)
        Me.C2_Panel.Controls.Add(Me.C2_MS, 0, 2)
        Me.C2_Panel.Controls.Add(Me.Label115, 3, 1)
        Me.C2_Panel.Controls.Add(Me.Label116, 2, 1)
        Me.C2_Panel.Controls.Add(Me.Label117, 1, 1)
        Me.C2_Panel.Controls.Add(Me.Label118, 0, 1)
        Me.C2_Panel.Controls.Add(Me.AT5, 3, 0)
        Me.C2_Panel.Controls.Add(Me.DT5, 2, 0)
        Me.C2_Panel.Controls.Add(Me.L5, 1, 0)
        Me.C2_Panel.Controls.Add(Me.S5, 0, 0)
        Me.C2_Panel.Controls.Add(Me.MS5, 4, 0)
        Me.C2_Panel.Controls.Add(Me.SF5, 5, 0)
        Me.C2_Panel.Controls.Add(Me.NOF5, 7, 0)
        Me.C2_Panel.Controls.Add(Me.FF5, 6, 0)
        Me.C2_Panel.Controls.Add(Me.Label127, 4, 1)
        Me.C2_Panel.Controls.Add(Me.Label128, 5, 1)
        Me.C2_Panel.Controls.Add(Me.Label129, 7, 1)
        Me.C2_Panel.Controls.Add(Me.Label130, 6, 1)
        Me.C2_Panel.Controls.Add(Me.C2_MNof, 7, 2)
        Me.C2_Panel.Controls.Add(Me.C2_MFF, 6, 2)
        Me.C2_Panel.Controls.Add(Me.C2_MaxV, 4, 2)
        Me.C2_Panel.Controls.Add(Me.C2_MSF, 5, 2)
        Me.C2_Panel.Name = "C2_Panel"
        '
        'C2_AccT
        '
        resources.ApplyResources(Me.C2_AccT, "C2_AccT")
        Me.C2_AccT.Name = "C2_AccT"
        '
        'C2_MDT
        '
        resources.ApplyResources(Me.C2_MDT, "C2_MDT")
        Me.C2_MDT.Name = "C2_MDT"
        '
        'C2_ML
        '
        resources.ApplyResources(Me.C2_ML, "C2_ML")
        Me.C2_ML.Name = "C2_ML"
        '
        'C2_MS
        '
        resources.ApplyResources(Me.C2_MS, "C2_MS")
        Me.C2_MS.Name = "C2_MS"
        '
        'Label115
        '
        resources.ApplyResources(Me.Label115, "Label115")
        Me.Label115.ForeColor = System.Drawing.Color.White
        Me.Label115.Name = "Label115"
        '
        'Label116
        '
        resources.ApplyResources(Me.Label116, "Label116")
        Me.Label116.ForeColor = System.Drawing.Color.White
        Me.Label116.Name = "Label116"
        '
        'Label117
        '
        resources.ApplyResources(Me.Label117, "Label117")
        Me.Label117.ForeColor = System.Drawing.Color.White
        Me.Label117.Name = "Label117"
        '
        'Label118
        '
        resources.ApplyResources(Me.Label118, "Label118")
        Me.Label118.ForeColor = System.Drawing.Color.White
        Me.Label118.Name = "Label118"
        '
        'AT5
        '
        resources.ApplyResources(Me.AT5, "AT5")
        Me.AT5.ForeColor = System.Drawing.Color.White
        Me.AT5.Name = "AT5"
        '
        'DT5
        '
        resources.ApplyResources(Me.DT5, "DT5")
        Me.DT5.ForeColor = System.Drawing.Color.White
        Me.DT5.Name = "DT5"
        '
        'L5
        '
        resources.ApplyResources(Me.L5, "L5")
        Me.L5.ForeColor = System.Drawing.Color.White
        Me.L5.Name = "L5"
        '
        'S5
        '
        resources.ApplyResources(Me.S5, "S5")
        Me.S5.ForeColor = System.Drawing.Color.White
        Me.S5.Name = "S5"
        '
        'MS5
        '
        resources.ApplyResources(Me.MS5, "MS5")
        Me.MS5.ForeColor = System.Drawing.Color.White
        Me.MS5.Name = "MS5"
        '
        'SF5
        '
        resources.ApplyResources(Me.SF5, "SF5")
        Me.SF5.ForeColor = System.Drawing.Color.White
        Me.SF5.Name = "SF5"
        '
        'NOF5
        '
        resources.ApplyResources(Me.NOF5, "NOF5")
        Me.NOF5.ForeColor = System.Drawing.Color.White
        Me.NOF5.Name = "NOF5"
        '
        'FF5
        '
        resources.ApplyResources(Me.FF5, "FF5")
        Me.FF5.ForeColor = System.Drawing.Color.White
        Me.FF5.Name = "FF5"
        '
        'Label127
        '
        resources.ApplyResources(Me.Label127, "Label127")
        Me.Label127.ForeColor = System.Drawing.Color.White
        Me.Label127.Name = "Label127"
        '
        'Label128
        '
        resources.ApplyResources(Me.Label128, "Label128")
        Me.Label128.ForeColor = System.Drawing.Color.White
        Me.Label128.Name = "Label128"
        '
        'Label129
        '
        resources.ApplyResources(Me.Label129, "Label129")
        Me.Label129.ForeColor = System.Drawing.Color.White
        Me.Label129.Name = "Label129"
        '
        'Label130
        '
        resources.ApplyResources(Me.Label130, "Label130")
        Me.Label130.ForeColor = System.Drawing.Color.White
        Me.Label130.Name = "Label130"
        '
        'C2_MNof
        '
        resources.ApplyResources(Me.C2_MNof, "C2_MNof")
        Me.C2_MNof.Name = "C2_MNof"
        '
        'C2_MFF
        '
        resources.ApplyResources(Me.C2_MFF, "C2_MFF")
        Me.C2_MFF.Name = "C2_MFF"
        '
        'C2_MaxV
        '
        resources.ApplyResources(Me.C2_MaxV, "C2_MaxV")
        Me.C2_MaxV.Name = "C2_MaxV"
        '
        'C2_MSF
        '
        resources.ApplyResources(Me.C2_MSF, "C2_MSF")
        Me.C2_MSF.Name = "C2_MSF"
        '
        'TabPage9
        '
        Me.TabPage9.BackColor = System.Drawing.Color.Gray
        Me.TabPage9.Controls.Add(Me.V1_Chart)
        Me.TabPage9.Controls.Add(Me.TableLayoutPanel4)
        Me.TabPage9.Controls.Add(Me.V1_Panel)
        resources.ApplyResources(Me.TabPage9, "TabPage9")
        Me.TabPage9.Name = "TabPage9"
        '
        'V1_Chart
        '
        Me.V1_Chart.BackColor = System.Drawing.Color.DarkGray
        Me.V1_Chart.BorderlineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        ChartArea6.AxisX.IntervalAutoMode = System.Windows.Forms.DataVisualization.Charting.IntervalAutoMode.VariableCount
        ChartArea6.AxisX.IsMarginVisible = False
        ChartArea6.AxisX.MajorGrid.Interval = 0R
        ChartArea6.AxisX.MajorGrid.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Seconds
        ChartArea6.AxisX.Title = "Time(s)"
        ChartArea6.AxisY.Title = "Speed(m/s)"
        ChartArea6.BackColor = System.Drawing.Color.DimGray
        ChartArea6.BackSecondaryColor = System.Drawing.Color.Gray
        ChartArea6.Name = "ChartArea1"
        Me.V1_Chart.ChartAreas.Add(ChartArea6)
        resources.ApplyResources(Me.V1_Chart, "V1_Chart")
        Me.V1_Chart.Name = "V1_Chart"
        Series6.BorderWidth = 2
        Series6.ChartArea = "ChartArea1"
        Series6.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series6.Name = "Series1"
        Me.V1_Chart.Series.Add(Series6)
        '
        'TableLayoutPanel4
        '
        resources.ApplyResources(Me.TableLayoutPanel4, "TableLayoutPanel4")
        Me.TableLayoutPanel4.Controls.Add(Me.V1_Res_AccT, 0, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.Label163, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.V1_Res_MaxF, 4, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.PF6, 4, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Label165, 4, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.AT6, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.CF6, 5, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Label168, 5, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.V1_Res_ContF, 5, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.Label170, 1, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.V1_Res_Acc, 1, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.V1_Res_MaxV, 2, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.V1_Res_MVT, 3, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.ACC6, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.MVT6, 3, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.MS6, 2, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Label172, 3, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.Label174, 2, 1)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        '
        'V1_Res_AccT
        '
        resources.ApplyResources(Me.V1_Res_AccT, "V1_Res_AccT")
        Me.V1_Res_AccT.Name = "V1_Res_AccT"
        Me.V1_Res_AccT.ReadOnly = True
        '
        'Label163
        '
        resources.ApplyResources(Me.Label163, "Label163")
        Me.Label163.ForeColor = System.Drawing.Color.White
        Me.Label163.Name = "Label163"
        '
        'V1_Res_MaxF
        '
        resources.ApplyResources(Me.V1_Res_MaxF, "V1_Res_MaxF")
        Me.V1_Res_MaxF.Name = "V1_Res_MaxF"
        Me.V1_Res_MaxF.ReadOnly = True
        '
        'PF6
        '
        resources.ApplyResources(Me.PF6, "PF6")
        Me.PF6.ForeColor = System.Drawing.Color.White
        Me.PF6.Name = "PF6"
        '
        'Label165
        '
        resources.ApplyResources(Me.Label165, "Label165")
        Me.Label165.ForeColor = System.Drawing.Color.White
        Me.Label165.Name = "Label165"
        '
        'AT6
        '
        resources.ApplyResources(Me.AT6, "AT6")
        Me.AT6.ForeColor = System.Drawing.Color.White
        Me.AT6.Name = "AT6"
        '
        'CF6
        '
        resources.ApplyResources(Me.CF6, "CF6")
        Me.CF6.ForeColor = System.Drawing.Color.White
        Me.CF6.Name = "CF6"
        '
        'Label168
        '
        resources.ApplyResources(Me.Label168, "Label168")
        Me.Label168.ForeColor = System.Drawing.Color.White
        Me.Label168.Name = "Label168"
        '
        'V1_Res_ContF
        '
        resources.ApplyResources(Me.V1_Res_ContF, "V1_Res_ContF")
        Me.V1_Res_ContF.Name = "V1_Res_ContF"
        Me.V1_Res_ContF.ReadOnly = True
        '
        'Label170
        '
        resources.ApplyResources(Me.Label170, "Label170")
        Me.Label170.ForeColor = System.Drawing.Color.White
        Me.Label170.Name = "Label170"
        '
        'V1_Res_Acc
        '
        resources.ApplyResources(Me.V1_Res_Acc, "V1_Res_Acc")
        Me.V1_Res_Acc.Name = "V1_Res_Acc"
        Me.V1_Res_Acc.ReadOnly = True
        '
        'V1_Res_MaxV
        '
        resources.ApplyResources(Me.V1_Res_MaxV, "V1_Res_MaxV")
        Me.V1_Res_MaxV.Name = "V1_Res_MaxV"
        Me.V1_Res_MaxV.ReadOnly = True
        '
        'V1_Res_MVT
        '
        resources.ApplyResources(Me.V1_Res_MVT, "V1_Res_MVT")
        Me.V1_Res_MVT.Name = "V1_Res_MVT"
        Me.V1_Res_MVT.ReadOnly = True
        '
        'ACC6
        '
        resources.ApplyResources(Me.ACC6, "ACC6")
        Me.ACC6.ForeColor = System.Drawing.Color.White
        Me.ACC6.Name = "ACC6"
        '
        'MVT6
        '
        resources.ApplyResources(Me.MVT6, "MVT6")
        Me.MVT6.ForeColor = System.Drawing.Color.White
        Me.MVT6.Name = "MVT6"
        '
        'MS6
        '
        resources.ApplyResources(Me.MS6, "MS6")
        Me.MS6.ForeColor = System.Drawing.Color.White
        Me.MS6.Name = "MS6"
        '
        'Label172
        '
        resources.ApplyResources(Me.Label172, "Label172")
        Me.Label172.ForeColor = System.Drawing.Color.White
        Me.Label172.Name = "Label172"
        '
        'Label174
        '
        resources.ApplyResources(Me.Label174, "Label174")
        Me.Label174.ForeColor = System.Drawing.Color.White
        Me.Label174.Name = "Label174"
        '
        'V1_Panel
        '
        resources.ApplyResources(Me.V1_Panel, "V1_Panel")
        Me.V1_Panel.Controls.Add(Me.Label157, 7, 1)
        Me.V1_Panel.Controls.Add(Me.Angle6, 7, 0)
        Me.V1_Panel.Controls.Add(Me.V1_MCT, 3, 2)
        Me.V1_Panel.Controls.Add(Me.V1_MDT, 2, 2)
        Me.V1_Panel.Controls.Add(Me.V1_ML, 1, 2)
        Me.V1_Panel.Controls.Add(Me.V1_MS, 0, 2)
        Me.V1_Panel.Controls.Add(Me.Label145, 3, 1)
        Me.V1_Panel.Controls.Add(Me.Label146, 2, 1)
        Me.V1_Panel.Controls.Add(Me.Label147, 1, 1)
        Me.V1_Panel.Controls.Add(Me.Label148, 0, 1)
        Me.V1_Panel.Controls.Add(Me.CT6, 3, 0)
        Me.V1_Panel.Controls.Add(Me.DT6, 2, 0)
        Me.V1_Panel.Controls.Add(Me.L6, 1, 0)
        Me.V1_Panel.Controls.Add(Me.S6, 0, 0)
        Me.V1_Panel.Controls.Add(Me.V1_MAngle, 7, 2)
        Me.V1_Panel.Controls.Add(Me.V1_MNof, 6, 2)
        Me.V1_Panel.Controls.Add(Me.V1_MFF, 5, 2)
        Me.V1_Panel.Controls.Add(Me.SF6, 4, 0)
        Me.V1_Panel.Controls.Add(Me.V1_MSF, 4, 2)
        Me.V1_Panel.Controls.Add(Me.Label158, 4, 1)
        Me.V1_Panel.Controls.Add(Me.FF6, 5, 0)
        Me.V1_Panel.Controls.Add(Me.Label160, 5, 1)
        Me.V1_Panel.Controls.Add(Me.NOF6, 6, 0)
        Me.V1_Panel.Controls.Add(Me.Label159, 6, 1)
        Me.V1_Panel.Name = "V1_Panel"
        '
        'Label157
        '
        resources.ApplyResources(Me.Label157, "Label157")
        Me.Label157.ForeColor = System.Drawing.Color.White
        Me.Label157.Name = "Label157"
        '
        'Angle6
        '
        resources.ApplyResources(Me.Angle6, "Angle6")
        Me.Angle6.ForeColor = System.Drawing.Color.White
        Me.Angle6.Name = "Angle6"
        '
        'V1_MCT
        '
        resources.ApplyResources(Me.V1_MCT, "V1_MCT")
        Me.V1_MCT.Name = "V1_MCT"
        '
        'V1_MDT
        '
        resources.ApplyResources(Me.V1_MDT, "V1_MDT")
        Me.V1_MDT.Name = "V1_MDT"
        '
        'V1_ML
        '
        resources.ApplyResources(Me.V1_ML, "V1_ML")
        Me.V1_ML.Name = "V1_ML"
        '
        'V1_MS
        '
        resources.ApplyResources(Me.V1_MS, "V1_MS")
        Me.V1_MS.Name = "V1_MS"
        '
        'Label145
        '
        resources.ApplyResources(Me.Label145, "Label145")
        Me.Label145.ForeColor = System.Drawing.Color.White
        Me.Label145.Name = "Label145"
        '
        'Label146
        '
        resources.ApplyResources(Me.Label146, "Label146")
        Me.Label146.ForeColor = System.Drawing.Color.White
        Me.Label146.Name = "Label146"
        '
        'Label147
        '
        resources.ApplyResources(Me.Label147, "Label147")
        Me.Label147.ForeColor = System.Drawing.Color.White
        Me.Label147.Name = "Label147"
        '
        'Label148
        '
        resources.ApplyResources(Me.Label148, "Label148")
        Me.Label148.ForeColor = System.Drawing.Color.White
        Me.Label148.Name = "Label148"
        '
        'CT6
        '
        resources.ApplyResources(Me.CT6, "CT6")
        Me.CT6.ForeColor = System.Drawing.Color.White
        Me.CT6.Name = "CT6"
        '
        'DT6
        '
        resources.ApplyResources(Me.DT6, "DT6")
        Me.DT6.ForeColor = System.Drawing.Color.White
        Me.DT6.Name = "DT6"
        '
        'L6
        '
        resources.ApplyResources(Me.L6, "L6")
        Me.L6.ForeColor = System.Drawing.Color.White
        Me.L6.Name = "L6"
        '
        'S6
        '
        resources.ApplyResources(Me.S6, "S6")
        Me.S6.ForeColor = System.Drawing.Color.White
        Me.S6.Name = "S6"
        '
        'V1_MAngle
        '
        resources.ApplyResources(Me.V1_MAngle, "V1_MAngle")
        Me.V1_MAngle.Name = "V1_MAngle"
        '
        'V1_MNof
        '
        resources.ApplyResources(Me.V1_MNof, "V1_MNof")
        Me.V1_MNof.Name = "V1_MNof"
        '
        'V1_MFF
        '
        resources.ApplyResources(Me.V1_MFF, "V1_MFF")
        Me.V1_MFF.Name = "V1_MFF"
        '
        'SF6
        '
        resources.ApplyResources(Me.SF6, "SF6")
        Me.SF6.ForeColor = System.Drawing.Color.White
        Me.SF6.Name = "SF6"
        '
        'V1_MSF
        '
        resources.ApplyResources(Me.V1_MSF, "V1_MSF")
        Me.V1_MSF.Name = "V1_MSF"
        '
        'Label158
        '
        resources.ApplyResources(Me.Label158, "Label158")
        Me.Label158.ForeColor = System.Drawing.Color.White
        Me.Label158.Name = "Label158"
        '
        'FF6
        '
        resources.ApplyResources(Me.FF6, "FF6")
        Me.FF6.ForeColor = System.Drawing.Color.White
        Me.FF6.Name = "FF6"
        '
        'Label160
        '
        resources.ApplyResources(Me.Label160, "Label160")
        Me.Label160.ForeColor = System.Drawing.Color.White
        Me.Label160.Name = "Label160"
        '
        'NOF6
        '
        resources.ApplyResources(Me.NOF6, "NOF6")
        Me.NOF6.ForeColor = System.Drawing.Color.White
        Me.NOF6.Name = "NOF6"
        '
        'Label159
        '
        resources.ApplyResources(Me.Label159, "Label159")
        Me.Label159.ForeColor = System.Drawing.Color.White
        Me.Label159.Name = "Label159"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.CheckBox5)
        Me.Panel2.Controls.Add(Me.Button1)
        Me.Panel2.Controls.Add(Me.CheckBox4)
        Me.Panel2.Controls.Add(Me.CheckBox3)
        Me.Panel2.Controls.Add(Me.CheckBox2)
        Me.Panel2.Controls.Add(Me.CheckBox1)
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.Name = "Panel2"
        '
        'CheckBox5
        '
        resources.ApplyResources(Me.CheckBox5, "CheckBox5")
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'Button1
        '
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.Name = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        resources.ApplyResources(Me.CheckBox4, "CheckBox4")
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        resources.ApplyResources(Me.CheckBox3, "CheckBox3")
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        resources.ApplyResources(Me.CheckBox2, "CheckBox2")
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        resources.ApplyResources(Me.CheckBox1, "CheckBox1")
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.LightGray
        resources.ApplyResources(Me.TextBox1, "TextBox1")
        Me.TextBox1.Name = "TextBox1"
        '
        'SplitContainer2
        '
        resources.ApplyResources(Me.SplitContainer2, "SplitContainer2")
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.TabControl3)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.TabControl2)
        '
        'TabControl3
        '
        Me.TabControl3.Controls.Add(Me.TabPage8)
        Me.TabControl3.Controls.Add(Me.TabPage10)
        Me.TabControl3.Controls.Add(Me.TabPage11)
        resources.ApplyResources(Me.TabControl3, "TabControl3")
        Me.TabControl3.Name = "TabControl3"
        Me.TabControl3.SelectedIndex = 0
        '
        'TabPage8
        '
        Me.TabPage8.BackColor = System.Drawing.Color.DarkGray
        Me.TabPage8.Controls.Add(Me.D_Panel2)
        Me.TabPage8.Controls.Add(Me.Panel3)
        Me.TabPage8.Controls.Add(Me.D_Panel)
        resources.ApplyResources(Me.TabPage8, "TabPage8")
        Me.TabPage8.Name = "TabPage8"
        '
        'D_Panel2
        '
        resources.ApplyResources(Me.D_Panel2, "D_Panel2")
        Me.D_Panel2.Controls.Add(Me.Label2, 0, 0)
        Me.D_Panel2.Controls.Add(Me.txtNoD, 1, 0)
        Me.D_Panel2.Name = "D_Panel2"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'txtNoD
        '
        resources.ApplyResources(Me.txtNoD, "txtNoD")
        Me.txtNoD.Name = "txtNoD"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.ShowNG)
        Me.Panel3.Controls.Add(Me.ShowOK)
        resources.ApplyResources(Me.Panel3, "Panel3")
        Me.Panel3.Name = "Panel3"
        '
        'ShowNG
        '
        resources.ApplyResources(Me.ShowNG, "ShowNG")
        Me.ShowNG.Checked = True
        Me.ShowNG.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ShowNG.Name = "ShowNG"
        Me.ShowNG.UseVisualStyleBackColor = True
        '
        'ShowOK
        '
        resources.ApplyResources(Me.ShowOK, "ShowOK")
        Me.ShowOK.Checked = True
        Me.ShowOK.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ShowOK.Name = "ShowOK"
        Me.ShowOK.UseVisualStyleBackColor = True
        '
        'D_Panel
        '
        resources.ApplyResources(Me.D_Panel, "D_Panel")
        Me.D_Panel.Controls.Add(Me.txtDPC, 1, 2)
        Me.D_Panel.Controls.Add(Me.txtDRC, 1, 1)
        Me.D_Panel.Controls.Add(Me.DVO, 0, 0)
        Me.D_Panel.Controls.Add(Me.DRC, 0, 1)
        Me.D_Panel.Controls.Add(Me.DPC, 0, 2)
        Me.D_Panel.Controls.Add(Me.Label5, 2, 0)
        Me.D_Panel.Controls.Add(Me.Label6, 2, 1)
        Me.D_Panel.Controls.Add(Me.Label7, 2, 2)
        Me.D_Panel.Controls.Add(Me.txtDVP, 1, 0)
        Me.D_Panel.Name = "D_Panel"
        '
        'txtDPC
        '
        resources.ApplyResources(Me.txtDPC, "txtDPC")
        Me.txtDPC.Name = "txtDPC"
        '
        'txtDRC
        '
        resources.ApplyResources(Me.txtDRC, "txtDRC")
        Me.txtDRC.Name = "txtDRC"
        '
        'DVO
        '
        resources.ApplyResources(Me.DVO, "DVO")
        Me.DVO.Name = "DVO"
        '
        'DRC
        '
        resources.ApplyResources(Me.DRC, "DRC")
        Me.DRC.Name = "DRC"
        '
        'DPC
        '
        resources.ApplyResources(Me.DPC, "DPC")
        Me.DPC.Name = "DPC"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        '
        'txtDVP
        '
        resources.ApplyResources(Me.txtDVP, "txtDVP")
        Me.txtDVP.Name = "txtDVP"
        '
        'TabPage10
        '
        Me.TabPage10.BackColor = System.Drawing.Color.DarkGray
        Me.TabPage10.Controls.Add(Me.RG_Panel)
        resources.ApplyResources(Me.TabPage10, "TabPage10")
        Me.TabPage10.Name = "TabPage10"
        '
        'RG_Panel
        '
        resources.ApplyResources(Me.RG_Panel, "RG_Panel")
        Me.RG_Panel.Controls.Add(Me.TxtRGr, 1, 1)
        Me.RG_Panel.Controls.Add(Me.RGP, 0, 0)
        Me.RG_Panel.Controls.Add(Me.RGR, 0, 1)
        Me.RG_Panel.Controls.Add(Me.Label4, 2, 0)
        Me.RG_Panel.Controls.Add(Me.Label8, 2, 1)
        Me.RG_Panel.Controls.Add(Me.RGAV, 3, 0)
        Me.RG_Panel.Controls.Add(Me.RGC, 3, 1)
        Me.RG_Panel.Controls.Add(Me.TxtRGav, 4, 0)
        Me.RG_Panel.Controls.Add(Me.TxtRGc, 4, 1)
        Me.RG_Panel.Controls.Add(Me.Label9, 5, 0)
        Me.RG_Panel.Controls.Add(Me.Label11, 5, 1)
        Me.RG_Panel.Controls.Add(Me.TxtRGpower, 1, 0)
        Me.RG_Panel.Name = "RG_Panel"
        '
        'TxtRGr
        '
        resources.ApplyResources(Me.TxtRGr, "TxtRGr")
        Me.TxtRGr.Name = "TxtRGr"
        '
        'RGP
        '
        resources.ApplyResources(Me.RGP, "RGP")
        Me.RGP.Name = "RGP"
        '
        'RGR
        '
        resources.ApplyResources(Me.RGR, "RGR")
        Me.RGR.Name = "RGR"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Name = "Label8"
        '
        'RGAV
        '
        resources.ApplyResources(Me.RGAV, "RGAV")
        Me.RGAV.Name = "RGAV"
        '
        'RGC
        '
        resources.ApplyResources(Me.RGC, "RGC")
        Me.RGC.Name = "RGC"
        '
        'TxtRGav
        '
        resources.ApplyResources(Me.TxtRGav, "TxtRGav")
        Me.TxtRGav.Name = "TxtRGav"
        '
        'TxtRGc
        '
        resources.ApplyResources(Me.TxtRGc, "TxtRGc")
        Me.TxtRGc.Name = "TxtRGc"
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.Name = "Label9"
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.Name = "Label11"
        '
        'TxtRGpower
        '
        resources.ApplyResources(Me.TxtRGpower, "TxtRGpower")
        Me.TxtRGpower.Name = "TxtRGpower"
        '
        'TabPage11
        '
        Me.TabPage11.BackColor = System.Drawing.Color.DarkGray
        Me.TabPage11.Controls.Add(Me.chkVacuum)
        Me.TabPage11.Controls.Add(Me.T_Panel)
        resources.ApplyResources(Me.TabPage11, "TabPage11")
        Me.TabPage11.Name = "TabPage11"
        '
        'chkVacuum
        '
        resources.ApplyResources(Me.chkVacuum, "chkVacuum")
        Me.chkVacuum.Name = "chkVacuum"
        Me.chkVacuum.UseVisualStyleBackColor = True
        '
        'T_Panel
        '
        resources.ApplyResources(Me.T_Panel, "T_Panel")
        Me.T_Panel.Controls.Add(Me.AmbTemp, 0, 0)
        Me.T_Panel.Controls.Add(Me.Label10, 2, 0)
        Me.T_Panel.Controls.Add(Me.txtAmbTemp, 1, 0)
        Me.T_Panel.Name = "T_Panel"
        '
        'AmbTemp
        '
        resources.ApplyResources(Me.AmbTemp, "AmbTemp")
        Me.AmbTemp.Name = "AmbTemp"
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.Name = "Label10"
        '
        'txtAmbTemp
        '
        resources.ApplyResources(Me.txtAmbTemp, "txtAmbTemp")
        Me.txtAmbTemp.Name = "txtAmbTemp"
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage3)
        Me.TabControl2.Controls.Add(Me.TabPage4)
        resources.ApplyResources(Me.TabControl2, "TabControl2")
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.Gray
        Me.TabPage3.Controls.Add(Me.DG_IL)
        resources.ApplyResources(Me.TabPage3, "TabPage3")
        Me.TabPage3.Name = "TabPage3"
        '
        'DG_IL
        '
        Me.DG_IL.AllowUserToAddRows = False
        Me.DG_IL.AllowUserToDeleteRows = False
        Me.DG_IL.AllowUserToOrderColumns = True
        Me.DG_IL.AllowUserToResizeColumns = False
        Me.DG_IL.AllowUserToResizeRows = False
        Me.DG_IL.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DG_IL.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Verdana", 9.0!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DG_IL.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DG_IL.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Verdana", 9.0!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_IL.DefaultCellStyle = DataGridViewCellStyle2
        resources.ApplyResources(Me.DG_IL, "DG_IL")
        Me.DG_IL.Name = "DG_IL"
        Me.DG_IL.ReadOnly = True
        Me.DG_IL.RowHeadersVisible = False
        Me.DG_IL.RowTemplate.Height = 24
        Me.DG_IL.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.Gray
        Me.TabPage4.Controls.Add(Me.DG_IR)
        resources.ApplyResources(Me.TabPage4, "TabPage4")
        Me.TabPage4.Name = "TabPage4"
        '
        'DG_IR
        '
        Me.DG_IR.AllowUserToAddRows = False
        Me.DG_IR.AllowUserToDeleteRows = False
        Me.DG_IR.AllowUserToOrderColumns = True
        Me.DG_IR.AllowUserToResizeColumns = False
        Me.DG_IR.AllowUserToResizeRows = False
        Me.DG_IR.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DG_IR.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Verdana", 9.0!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DG_IR.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DG_IR.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Verdana", 9.0!)
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_IR.DefaultCellStyle = DataGridViewCellStyle4
        resources.ApplyResources(Me.DG_IR, "DG_IR")
        Me.DG_IR.Name = "DG_IR"
        Me.DG_IR.ReadOnly = True
        Me.DG_IR.RowHeadersVisible = False
        Me.DG_IR.RowTemplate.Height = 24
        Me.DG_IR.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.DarkGray
        resources.ApplyResources(Me.ToolStrip1, "ToolStrip1")
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Tool1, Me.Show_AC, Me.ToolStripSeparator1, Me.Tool2, Me.Show_DI, Me.ToolStripSeparator4, Me.Tool3, Me.Show_SR, Me.ToolStripSeparator3, Me.Tool4, Me.Show_Exp, Me.ToolStripSeparator5, Me.ToolStripDropDownButton1, Me.ToolStripSeparator2, Me.Tool5, Me.ToolStripButton1, Me.Tool_DataBase})
        Me.ToolStrip1.Name = "ToolStrip1"
        '
        'Tool1
        '
        Me.Tool1.Name = "Tool1"
        resources.ApplyResources(Me.Tool1, "Tool1")
        '
        'Show_AC
        '
        resources.ApplyResources(Me.Show_AC, "Show_AC")
        Me.Show_AC.BackColor = System.Drawing.Color.DimGray
        Me.Show_AC.Checked = True
        Me.Show_AC.CheckOnClick = True
        Me.Show_AC.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Show_AC.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Show_AC.ForeColor = System.Drawing.Color.Aqua
        Me.Show_AC.Name = "Show_AC"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        resources.ApplyResources(Me.ToolStripSeparator1, "ToolStripSeparator1")
        '
        'Tool2
        '
        Me.Tool2.Name = "Tool2"
        resources.ApplyResources(Me.Tool2, "Tool2")
        '
        'Show_DI
        '
        resources.ApplyResources(Me.Show_DI, "Show_DI")
        Me.Show_DI.BackColor = System.Drawing.Color.DimGray
        Me.Show_DI.Checked = True
        Me.Show_DI.CheckOnClick = True
        Me.Show_DI.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Show_DI.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Show_DI.ForeColor = System.Drawing.Color.Aqua
        Me.Show_DI.Name = "Show_DI"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        resources.ApplyResources(Me.ToolStripSeparator4, "ToolStripSeparator4")
        '
        'Tool3
        '
        Me.Tool3.Name = "Tool3"
        resources.ApplyResources(Me.Tool3, "Tool3")
        '
        'Show_SR
        '
        resources.ApplyResources(Me.Show_SR, "Show_SR")
        Me.Show_SR.BackColor = System.Drawing.Color.DimGray
        Me.Show_SR.Checked = True
        Me.Show_SR.CheckOnClick = True
        Me.Show_SR.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Show_SR.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Show_SR.ForeColor = System.Drawing.Color.Aqua
        Me.Show_SR.Name = "Show_SR"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        resources.ApplyResources(Me.ToolStripSeparator3, "ToolStripSeparator3")
        '
        'Tool4
        '
        Me.Tool4.Name = "Tool4"
        resources.ApplyResources(Me.Tool4, "Tool4")
        '
        'Show_Exp
        '
        resources.ApplyResources(Me.Show_Exp, "Show_Exp")
        Me.Show_Exp.BackColor = System.Drawing.Color.DimGray
        Me.Show_Exp.CheckOnClick = True
        Me.Show_Exp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Show_Exp.ForeColor = System.Drawing.Color.Red
        Me.Show_Exp.Name = "Show_Exp"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        resources.ApplyResources(Me.ToolStripSeparator5, "ToolStripSeparator5")
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.BackColor = System.Drawing.Color.Silver
        Me.ToolStripDropDownButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Lang_ENG, Me.Lang_CHS, Me.Lang_CHT, Me.Lang_JP, Me.Lang_DEU})
        resources.ApplyResources(Me.ToolStripDropDownButton1, "ToolStripDropDownButton1")
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        '
        'Lang_ENG
        '
        Me.Lang_ENG.Checked = True
        Me.Lang_ENG.CheckOnClick = True
        Me.Lang_ENG.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Lang_ENG.DoubleClickEnabled = True
        resources.ApplyResources(Me.Lang_ENG, "Lang_ENG")
        Me.Lang_ENG.Name = "Lang_ENG"
        Me.Lang_ENG.Tag = "0"
        '
        'Lang_CHS
        '
        Me.Lang_CHS.CheckOnClick = True
        Me.Lang_CHS.Name = "Lang_CHS"
        resources.ApplyResources(Me.Lang_CHS, "Lang_CHS")
        Me.Lang_CHS.Tag = "1"
        '
        'Lang_CHT
        '
        Me.Lang_CHT.CheckOnClick = True
        Me.Lang_CHT.Name = "Lang_CHT"
        resources.ApplyResources(Me.Lang_CHT, "Lang_CHT")
        Me.Lang_CHT.Tag = "2"
        '
        'Lang_JP
        '
        Me.Lang_JP.CheckOnClick = True
        Me.Lang_JP.Name = "Lang_JP"
        resources.ApplyResources(Me.Lang_JP, "Lang_JP")
        Me.Lang_JP.Tag = "3"
        '
        'Lang_DEU
        '
        Me.Lang_DEU.CheckOnClick = True
        Me.Lang_DEU.DoubleClickEnabled = True
        Me.Lang_DEU.Name = "Lang_DEU"
        resources.ApplyResources(Me.Lang_DEU, "Lang_DEU")
        Me.Lang_DEU.Tag = "4"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        resources.ApplyResources(Me.ToolStripSeparator2, "ToolStripSeparator2")
        '
        'Tool5
        '
        Me.Tool5.BackColor = System.Drawing.Color.Silver
        Me.Tool5.CheckOnClick = True
        Me.Tool5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Tool5.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.Tool5, "Tool5")
        Me.Tool5.Name = "Tool5"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.None
        Me.ToolStripButton1.ForeColor = System.Drawing.Color.DarkGray
        resources.ApplyResources(Me.ToolStripButton1, "ToolStripButton1")
        Me.ToolStripButton1.Name = "ToolStripButton1"
        '
        'Tool_DataBase
        '
        Me.Tool_DataBase.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Tool_DataBase.BackColor = System.Drawing.Color.Gray
        Me.Tool_DataBase.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Tool_DataBase.ForeColor = System.Drawing.Color.Red
        resources.ApplyResources(Me.Tool_DataBase, "Tool_DataBase")
        Me.Tool_DataBase.Name = "Tool_DataBase"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "bmp"
        resources.ApplyResources(Me.SaveFileDialog1, "SaveFileDialog1")
        '
        'LM_Size
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkGray
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Name = "LM_Size"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.Panel2.PerformLayout()
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.P1_Chart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.P1_Panel.ResumeLayout(False)
        Me.P1_Panel.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        CType(Me.P2_Chart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        Me.P2_Panel.ResumeLayout(False)
        Me.P2_Panel.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        CType(Me.P3_Chart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.TableLayoutPanel7.PerformLayout()
        Me.P3_Panel.ResumeLayout(False)
        Me.P3_Panel.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        CType(Me.C1_Chart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel9.ResumeLayout(False)
        Me.TableLayoutPanel9.PerformLayout()
        Me.C1_Panel.ResumeLayout(False)
        Me.C1_Panel.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        CType(Me.C2_Chart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dasf.ResumeLayout(False)
        Me.dasf.PerformLayout()
        Me.C2_Panel.ResumeLayout(False)
        Me.C2_Panel.PerformLayout()
        Me.TabPage9.ResumeLayout(False)
        CType(Me.V1_Chart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.V1_Panel.ResumeLayout(False)
        Me.V1_Panel.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        Me.TabControl3.ResumeLayout(False)
        Me.TabPage8.ResumeLayout(False)
        Me.D_Panel2.ResumeLayout(False)
        Me.D_Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.D_Panel.ResumeLayout(False)
        Me.D_Panel.PerformLayout()
        Me.TabPage10.ResumeLayout(False)
        Me.RG_Panel.ResumeLayout(False)
        Me.RG_Panel.PerformLayout()
        Me.TabPage11.ResumeLayout(False)
        Me.TabPage11.PerformLayout()
        Me.T_Panel.ResumeLayout(False)
        Me.T_Panel.PerformLayout()
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        CType(Me.DG_IL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        CType(Me.DG_IR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
