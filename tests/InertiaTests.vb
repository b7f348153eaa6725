Imports MotoSizing

Public Class InertiaTests
    <Test> Public Sub J18_the_parts_are_summed_and_hiding_puts_the_total_in_the_load_box()
        Dim dd = OpenDD()
        ' Clicking the load label opens the inertia calculator, and Single requires that exactly
        ' one is open.
        dd.L1.PerformClick()
        Dim cal = Application.OpenForms.OfType(Of DD_InertiaCal).Single
        Dim g = cal.DG_Parts
        cal.Btn_Add.PerformClick()
        g.Rows(0).Cells(cal.Col_m.Index).Value = "2"
        g.Rows(0).Cells(cal.Col_RR.Index).Value = "100"
        ' 2 kg with RR 100 gives 2 × 100² / 2 = 10000 kg·mm², shown as 0.01 kg·m².
        Assert.That(cal.Txt_Total.Text, [Is].EqualTo("0.01"))
        cal.Cmb_Operation.SelectedItem = "Minus"
        cal.Cmb_Type.SelectedItem = "Manual"
        cal.Btn_Add.PerformClick()
        g.Rows(1).Cells(cal.Col_I.Index).Value = "0.001"
        g.Rows(1).Cells(cal.Col_pcs.Index).Value = "2"
        ' The Minus row subtracts 2 pieces of 0.001 kg·m²: 0.01 − 0.002 = 0.008.
        Assert.That(cal.Txt_Total.Text, [Is].EqualTo("0.008"))
        cal.Btn_OK.PerformClick()
        ' OK hides the calculator without disposing it. The total is written into P1_ML, which
        ' turns DeepSkyBlue.
        Assert.That(cal.Visible, [Is].False)
        Assert.That(cal.IsDisposed, [Is].False)
        Assert.That(dd.P1_ML.Text, [Is].EqualTo("0.008"))
        Assert.That(dd.P1_ML.BackColor, [Is].EqualTo(Color.DeepSkyBlue))
        dd.Close()
    End Sub

    Private Function Moment(type As Lib_MomentType.Formula, Optional manualI As Single = 0) As Single
        Dim ob As New Lib_MomentType.Moment_Object With {.Type = type, .m = 2, .RR = 100, .r = 50, .Re = 10, .a = 40, .b = 60, .L = 30, .I = manualI}
        Call New Lib_MomentType().Cal_Moment(ob)
        Return ob.I
    End Function

    <Test> Public Sub J18_a_shifted_shape_adds_m_Re_squared_Ring_never_does_and_Manual_keeps_its_value()
        ' m·Re² = 2 kg × (10 mm)² = 200 kg·mm² = 0.0002 kg·m².
        For Each pair In {({Lib_MomentType.Formula.Disc, Lib_MomentType.Formula.Shift_Disc}),
                          ({Lib_MomentType.Formula.HollowDisc, Lib_MomentType.Formula.Shift_HollowDisc}),
                          ({Lib_MomentType.Formula.Rectangle, Lib_MomentType.Formula.Shift_Rectangle}),
                          ({Lib_MomentType.Formula.Cylinder, Lib_MomentType.Formula.Shift_Cylinder}),
                          ({Lib_MomentType.Formula.HollowCylinder, Lib_MomentType.Formula.Shift_HollowCylinder})}
            Assert.That(Moment(pair(1)) - Moment(pair(0)), [Is].EqualTo(0.0002).Within(0.000001), pair(1).ToString)
        Next
        ' With the same dimensions, a hollow cylinder and a hollow disc must still give different
        ' moments.
        Assert.That(Moment(Lib_MomentType.Formula.HollowCylinder), [Is].Not.EqualTo(Moment(Lib_MomentType.Formula.HollowDisc)).Within(0.000001))
        ' Ring leaves out the 10 mm Re: 2 × (4 × 100² + 3 × 50²) / 4 = 23750 kg·mm², which is
        ' 0.02375 kg·m².
        Assert.That(Moment(Lib_MomentType.Formula.Ring), [Is].EqualTo(2 * (4 * 100 ^ 2 + 3 * 50 ^ 2) / 4 * 0.000001).Within(0.000001))
        Assert.That(Moment(Lib_MomentType.Formula.Manual, 0.5), [Is].EqualTo(0.5))
    End Sub
End Class
