' Holds one ToolTip that every Set_ToolTip call on this instance registers controls with, so a
' single Initial call styles all of their tips.
Imports System.Windows

Public Class Tiptool

    Private TipType As New ToolTip

    ''' <summary>
    ''' 初始化提示工具
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Initial()
        Me.TipType.Active = True

        ' Setting AutomaticDelay also resets AutoPopDelay, InitialDelay and ReshowDelay from it
        ' (2000, 200 and 40 here). It therefore has to come before the explicit values below,
        ' which overwrite those.
        TipType.AutomaticDelay = 200        '这个属性定义了自动显示下一个的时间
        TipType.AutoPopDelay = 20000        '这个属性定义了当鼠标停留在控件上多长时间后关闭提示
        TipType.BackColor = Color.Black   '这个属性定义了提示窗口的背景颜色
        TipType.ForeColor = Color.Lime   '这个属性定义了提示窗口的字体颜色
        TipType.InitialDelay = 500            '这个属性定义了当鼠标停留在控件上多长时间，提示出现
        TipType.IsBalloon = True             '如果属性设为true表示提示的风格为balloon形
        TipType.OwnerDraw = True              '这个属性设为true表示了提示由用户代码绘制
        TipType.ReshowDelay = 1               '这个属性定义了鼠标移到另一个控件时让多长时间提示再出现
        TipType.ShowAlways = True         '这个属性定义了是否在Form的焦点没激活的时候显示提示
        TipType.StripAmpersands = True '这个属性定义了一个控件的标题中的&符号是否从提示文字中移除
        TipType.ToolTipIcon = ToolTipIcon.None     '这个属性定义了一个提示窗口能显示的各种各样的ICON
        TipType.ToolTipTitle = ""       '这个属性定义了一个提示窗口的标题
        TipType.UseAnimation = True       '这个属性定义了提示窗口显示的时候是否使用动画，这样看起来比较有趣，有几种可用的动画，取决与操作系统
        TipType.UseFading = True     '这个属性定义了提示窗口是否透明淡入，有向上和向下淡入的选择

    End Sub

    Public Sub Set_ToolTip(ByRef Control As System.Windows.Forms.Control, ByVal Tile As String)
        ' A later call for the same control replaces its text, since one ToolTip keeps one caption
        ' per control.
        Me.TipType.SetToolTip(Control, Tile)
    End Sub

End Class
