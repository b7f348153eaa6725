''' <summary>
''' Sums the moments of inertia of a load's parts: lengths in mm, mass in kg, each part's I from
''' Lib_MomentType in kg·m² (a Manual part's I is typed in kg·m²). DD_Size keeps one instance and
''' reads Txt_Total when it is hidden, so closing only hides it.
''' </summary>
Public Class DD_InertiaCal
    Dim Lib_Moment As New Lib_MomentType
    Dim Calculating As Boolean = False

    Private Sub DG_Parts_Changed(sender As Object, e As EventArgs) Handles DG_Parts.CellValueChanged, DG_Parts.RowsRemoved
        If Calculating Then Exit Sub
        Calculating = True
        Dim Total As Single = 0
        For Each Row As DataGridViewRow In DG_Parts.Rows
            Dim OB As New Lib_MomentType.Moment_Object
            OB.Operation = [Enum].Parse(GetType(Lib_MomentType.Add_Minus), Row.Cells(Col_Operation.Index).Value)
            OB.Type = [Enum].Parse(GetType(Lib_MomentType.Formula), Row.Cells(Col_Type.Index).Value)
            OB.m = Val(Row.Cells(Col_m.Index).Value) : OB.RR = Val(Row.Cells(Col_RR.Index).Value)
            OB.r = Val(Row.Cells(Col_r.Index).Value) : OB.Re = Val(Row.Cells(Col_Re.Index).Value)
            OB.a = Val(Row.Cells(Col_a.Index).Value) : OB.b = Val(Row.Cells(Col_b.Index).Value)
            OB.L = Val(Row.Cells(Col_L.Index).Value) : OB.pcs = Val(Row.Cells(Col_pcs.Index).Value)
            OB.I = Val(Row.Cells(Col_I.Index).Value)
            Lib_Moment.Cal_Moment(OB)
            Row.Cells(Col_I.Index).Value = OB.I
            If OB.Operation = Lib_MomentType.Add_Minus.Add Then
                Total += OB.I * OB.pcs
            Else
                Total -= OB.I * OB.pcs
            End If
        Next
        Txt_Total.Text = Math.Round(Total, 6) ' 1 kg·mm² is the smallest step of the parts
        Calculating = False
    End Sub

    Private Sub DD_InertiaCal_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cmb_Operation.SelectedIndex = Lib_MomentType.Add_Minus.Add
        Cmb_Type.SelectedIndex = Lib_MomentType.Formula.Disc
    End Sub

    ''' <summary>
    ''' A new part of the chosen operation and formula, one piece; its sizes are typed in its row.
    ''' </summary>
    Private Sub Btn_Add_Click(sender As Object, e As EventArgs) Handles Btn_Add.Click
        ' The row's cells are filled one by one; the total waits for the whole row.
        Calculating = True
        DG_Parts.Rows.Add(Cmb_Operation.Text, Cmb_Type.Text, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, 1)
        Calculating = False
    End Sub

    Private Sub Btn_OK_Click(sender As Object, e As EventArgs) Handles Btn_OK.Click
        Me.Close()
    End Sub

    Private Sub DD_InertiaCal_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' The edit in progress is taken into the total before hiding hands it on.
        DG_Parts.EndEdit()
        Me.Visible = False
        e.Cancel = True
    End Sub
End Class
