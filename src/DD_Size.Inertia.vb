' Turns inertia results into loading values and computes moments of inertia for simple shapes.
' When the calculator form Cal_Inertia is hidden, its total is copied into one of six loading
' boxes, chosen by the Name of Btn_Loading, and that box is coloured to show it was set.
' Lib_MomentType takes a Moment_Object by reference and picks a shape formula in Cal_Moment. For
' the Shift_ types it also adds a parallel-axis term m·Re², then scales the result in place.
Partial Public Class DD_Size
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Acts only when the form becomes hidden. A name other than L1 to L6 matches no case, so no
    ''' box changes.
    ''' </summary>
    Private Sub DD_InertiaCal_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) ' 取出結果
        If Cal_Inertia.Visible = False Then
            Select Case Btn_Loading.Name
                Case "L1"
                    ChangeLoading(P1_ML, Cal_Inertia.Txt_Total.Text)
                Case "L2"
                    ChangeLoading(P2_ML, Cal_Inertia.Txt_Total.Text)
                Case "L3"
                    ChangeLoading(P3_ML, Cal_Inertia.Txt_Total.Text)
                Case "L4"
                    ChangeLoading(C1_ML, Cal_Inertia.Txt_Total.Text)
                Case "L5"
                    ChangeLoading(C2_ML, Cal_Inertia.Txt_Total.Text)
                Case "L6"
                    ChangeLoading(V1_ML, Cal_Inertia.Txt_Total.Text)
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Txt_Total.Text is converted to Single at the call, so it must hold a number. The value is
    ''' then written back as text into the target box.
    ''' </summary>
    Private Sub ChangeLoading(ByRef Txt As TextBox, Value As Single)
        Txt.Text = Value
        Txt.BackColor = Color.DeepSkyBlue
    End Sub
    ' ----------------------------------------------------------------------------- DataBase
    Private Sub Tool_DataBase_Click(sender As System.Object, e As System.EventArgs) Handles Tool_DataBase.Click
        ' Opens modally, so this handler does not return until the manager is closed.
        DB_Manager.ShowDialog()
    End Sub

    ''' <summary>
    ''' Its six members are listed in the same order as the six target boxes above: P1, P2, P3, C1,
    ''' C2, V1.
    ''' </summary>
    Enum 運動條件
        PTP1 = 0
        PTP2 = 1
        PTP3 = 2
        Cur1 = 3
        Cur2 = 4
        Ver = 5
    End Enum
End Class
'-------------------------------------------------------------- Library : 慣量庫

Public Class Lib_MomentType

    '------------------------------------------------------------ Enum
    Public Enum Formula
        Manual
        Disc                    ' Rigid Body
        HollowDisc              ' Radius (r,R)
        Rectangle               ' a,b
        Ring                    ' (RR,r)
        Cylinder                ' R,L
        HollowCylinder          ' (r,Rr) L

        ''' <summary>
        ''' Every Shift_ member has a higher value than Shift_Any. The helpers test for this with
        ''' &gt; Shift_Any to decide whether to add m·Re².
        ''' </summary>
        Shift_Any
        Shift_Disc
        Shift_HollowDisc
        Shift_Rectangle
        Shift_Cylinder
        Shift_HollowCylinder
    End Enum

    Public Enum Add_Minus
        Add
        Minus
    End Enum
    Structure Moment_Object
        Dim Operation As Add_Minus      ' 加還是減
        Dim Type As Formula
        Dim m, RR, r, Re, a, b, L As Single
        Dim I As Single
        Dim pcs As Integer
    End Structure

    Public Sub Cal_Moment(ByRef OB As Moment_Object)
        Select Case OB.Type
            Case Formula.Manual
                Exit Sub
            Case Formula.Disc, Formula.Shift_Disc
                Cal_Disc(OB)
            Case Formula.HollowDisc, Formula.Shift_HollowDisc
                Cal_HollowDisc(OB)
            Case Formula.Rectangle, Formula.Shift_Rectangle
                Cal_Rectangle(OB)
            Case Formula.Ring
                Cal_Ring(OB)
            Case Formula.Cylinder, Formula.Shift_Cylinder
                Cal_Cylinder(OB)
            Case Formula.HollowCylinder, Formula.Shift_HollowCylinder
                Cal_HollowCylinder(OB)
            Case Formula.Shift_Any                             ' Shift 03/05 改寫(只有一種,所以Type不重要)
                Cal_ShiftAny(OB)          ' 單純給 m ,d
        End Select
        OB.I = OB.I * 10 ^ -6
    End Sub
    Private Sub Cal_Disc(ByRef OB As Moment_Object)  ' 圓盤
        Dim m, RR, Re As Single
        m = OB.m : RR = OB.RR : Re = OB.Re
        OB.I = m * RR ^ 2 / 2
        ' Disc (value 1) and Shift_Any (value 7) fail this test, while Shift_Disc (value 8)
        ' passes.
        If OB.Type > Formula.Shift_Any Then ' shift
            OB.I += m * Re ^ 2
        End If
    End Sub
    Private Sub Cal_HollowDisc(ByRef OB As Moment_Object)        ' 圓盤
        Dim m, RR, r, Re As Single
        m = OB.m : RR = OB.RR : r = OB.r : Re = OB.Re

        OB.I = m * (RR ^ 2 + r ^ 2) / 2
        If OB.Type > Formula.Shift_Any Then ' shift
            OB.I += m * Re ^ 2
        End If
    End Sub
    Private Sub Cal_Rectangle(ByRef OB As Moment_Object)   ' 長方形
        Dim m, a, b, Re As Single
        m = OB.m : a = OB.a : b = OB.b : Re = OB.Re

        OB.I = m * (a ^ 2 + b ^ 2) / 12
        If OB.Type > Formula.Shift_Any Then ' shift
            OB.I += m * Re ^ 2
        End If
    End Sub
    Private Sub Cal_Ring(ByRef OB As Moment_Object)    ' 圓環
        Dim m, RR, r As Single
        m = OB.m : RR = OB.RR : r = OB.r

        ' Ring has no Shift_ member and no Re term, so its result is this formula alone.
        OB.I = m * (4 * RR ^ 2 + 3 * r ^ 2) / 4
    End Sub
    Private Sub Cal_Cylinder(ByRef OB As Moment_Object)    ' 圓柱
        Dim m, RR, Re, L As Single
        m = OB.m : RR = OB.RR : Re = OB.Re : L = OB.L

        OB.I = m * (3 * RR ^ 2 + L ^ 2) / 12
        If OB.Type > Formula.Shift_Any Then ' shift
            OB.I += m * (Re ^ 2)
        End If
    End Sub
    Private Sub Cal_HollowCylinder(ByRef OB As Moment_Object)    ' 圓柱
        Dim m, RR, r, Re, L As Single
        m = OB.m : RR = OB.RR : r = OB.r : Re = OB.Re : L = OB.L

        ' Example: m=4, RR=10, r=5, L=30 gives 4·(100+25+300)/4 = 425 before scaling.
        OB.I = m * (RR ^ 2 + r ^ 2 + L ^ 2 / 3) / 4
        If OB.Type > Formula.Shift_Any Then ' shift
            OB.I += m * (Re ^ 2)
        End If
    End Sub
    Private Sub Cal_ShiftAny(ByRef ob As Moment_Object)       ' Shift 任意數字，純粹平移
        Dim m, Re As Single
        m = ob.m : Re = ob.Re
        ' Only mass and offset are read here and all shape fields are ignored, so the result is
        ' the pure offset term.
        ob.I = m * Re ^ 2
    End Sub

End Class
