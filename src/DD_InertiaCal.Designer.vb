<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DD_InertiaCal
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.DG_Parts = New System.Windows.Forms.DataGridView()
        Me.Col_Operation = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Type = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_m = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_RR = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_r = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Re = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_a = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_b = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_L = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_pcs = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_I = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Cmb_Operation = New System.Windows.Forms.ComboBox()
        Me.Cmb_Type = New System.Windows.Forms.ComboBox()
        Me.Btn_Add = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Txt_Total = New System.Windows.Forms.TextBox()
        Me.Btn_OK = New System.Windows.Forms.Button()
        CType(Me.DG_Parts, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DG_Parts
        '
        Me.DG_Parts.AllowUserToAddRows = False
        Me.DG_Parts.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DG_Parts.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Col_Operation, Me.Col_Type, Me.Col_m, Me.Col_RR, Me.Col_r, Me.Col_Re, Me.Col_a, Me.Col_b, Me.Col_L, Me.Col_pcs, Me.Col_I})
        Me.DG_Parts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DG_Parts.Location = New System.Drawing.Point(0, 40)
        Me.DG_Parts.Name = "DG_Parts"
        Me.DG_Parts.Size = New System.Drawing.Size(784, 181)
        Me.DG_Parts.TabIndex = 0
        '
        'Col_Operation
        '
        Me.Col_Operation.HeaderText = "Operation"
        Me.Col_Operation.ReadOnly = True
        Me.Col_Operation.Name = "Col_Operation"
        '
        'Col_Type
        '
        Me.Col_Type.HeaderText = "Formula"
        Me.Col_Type.ReadOnly = True
        Me.Col_Type.Name = "Col_Type"
        '
        'Col_m
        '
        Me.Col_m.HeaderText = "m (kg)"
        Me.Col_m.Name = "Col_m"
        '
        'Col_RR
        '
        Me.Col_RR.HeaderText = "RR (mm)"
        Me.Col_RR.Name = "Col_RR"
        '
        'Col_r
        '
        Me.Col_r.HeaderText = "r (mm)"
        Me.Col_r.Name = "Col_r"
        '
        'Col_Re
        '
        Me.Col_Re.HeaderText = "Re (mm)"
        Me.Col_Re.Name = "Col_Re"
        '
        'Col_a
        '
        Me.Col_a.HeaderText = "a (mm)"
        Me.Col_a.Name = "Col_a"
        '
        'Col_b
        '
        Me.Col_b.HeaderText = "b (mm)"
        Me.Col_b.Name = "Col_b"
        '
        'Col_L
        '
        Me.Col_L.HeaderText = "L (mm)"
        Me.Col_L.Name = "Col_L"
        '
        'Col_pcs
        '
        Me.Col_pcs.HeaderText = "pcs"
        Me.Col_pcs.Name = "Col_pcs"
        '
        'Col_I
        '
        Me.Col_I.HeaderText = "I (kg*m^2)"
        Me.Col_I.Name = "Col_I"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Cmb_Operation)
        Me.Panel2.Controls.Add(Me.Cmb_Type)
        Me.Panel2.Controls.Add(Me.Btn_Add)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(784, 40)
        Me.Panel2.TabIndex = 4
        '
        'Cmb_Operation
        '
        Me.Cmb_Operation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Operation.Items.AddRange(New Object() {"Add", "Minus"})
        Me.Cmb_Operation.Location = New System.Drawing.Point(12, 9)
        Me.Cmb_Operation.Name = "Cmb_Operation"
        Me.Cmb_Operation.Size = New System.Drawing.Size(100, 24)
        Me.Cmb_Operation.TabIndex = 0
        '
        'Cmb_Type
        '
        Me.Cmb_Type.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Type.Items.AddRange(New Object() {"Manual", "Disc", "HollowDisc", "Rectangle", "Ring", "Cylinder", "HollowCylinder", "Shift_Any", "Shift_Disc", "Shift_HollowDisc", "Shift_Rectangle", "Shift_Cylinder", "Shift_HollowCylinder"})
        Me.Cmb_Type.Location = New System.Drawing.Point(118, 9)
        Me.Cmb_Type.Name = "Cmb_Type"
        Me.Cmb_Type.Size = New System.Drawing.Size(180, 24)
        Me.Cmb_Type.TabIndex = 1
        '
        'Btn_Add
        '
        Me.Btn_Add.Location = New System.Drawing.Point(304, 7)
        Me.Btn_Add.Name = "Btn_Add"
        Me.Btn_Add.Size = New System.Drawing.Size(100, 26)
        Me.Btn_Add.TabIndex = 2
        Me.Btn_Add.Text = "Add part"
        Me.Btn_Add.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Txt_Total)
        Me.Panel1.Controls.Add(Me.Btn_OK)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 221)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(784, 40)
        Me.Panel1.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 20)
        Me.Label1.Text = "Total (kg*m^2)"
        '
        'Txt_Total
        '
        Me.Txt_Total.Location = New System.Drawing.Point(138, 9)
        Me.Txt_Total.Name = "Txt_Total"
        Me.Txt_Total.ReadOnly = True
        Me.Txt_Total.Size = New System.Drawing.Size(160, 22)
        Me.Txt_Total.TabIndex = 2
        Me.Txt_Total.Text = "0"
        '
        'Btn_OK
        '
        Me.Btn_OK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Btn_OK.Location = New System.Drawing.Point(697, 7)
        Me.Btn_OK.Name = "Btn_OK"
        Me.Btn_OK.Size = New System.Drawing.Size(75, 26)
        Me.Btn_OK.TabIndex = 3
        Me.Btn_OK.Text = "OK"
        Me.Btn_OK.UseVisualStyleBackColor = True
        '
        'DD_InertiaCal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 261)
        Me.Controls.Add(Me.DG_Parts)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "DD_InertiaCal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Inertia"
        CType(Me.DG_Parts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DG_Parts As System.Windows.Forms.DataGridView
    Friend WithEvents Col_Operation As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Type As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_m As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_RR As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_r As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Re As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_a As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_b As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_L As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_pcs As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_I As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Cmb_Operation As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_Type As System.Windows.Forms.ComboBox
    Friend WithEvents Btn_Add As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Txt_Total As System.Windows.Forms.TextBox
    Friend WithEvents Btn_OK As System.Windows.Forms.Button
End Class
