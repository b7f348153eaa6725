' Class version of ModuleLocale's walk that reads Locale2 instead of Locale; each instance keeps
' its own CurrentLanguage, so callers create one and call ChangeUILanguage on it. Nested controls
' are walked recursively, empty lookups leave text unchanged, and only labels, buttons, group
' boxes and checkboxes get digit-stripped names.
Imports System.Windows.Forms

Public Class ModuleLocale2

    Public CurrentLanguage As String = "en"

    ''' <summary>
    ''' TreeViews go two node levels deep and ToolStrip drop-downs one level; deeper nodes and
    ''' submenus keep their text.
    ''' </summary>
    Public Sub ChangeUILanguage(lang As String, parent As Control)
        For Each item As Control In parent.Controls
            If TypeOf item Is TreeView Then ' 处理TreeView
                Dim tree = DirectCast(item, TreeView)
                ' 处理第一级
                For Each node As TreeNode In tree.Nodes
                    Dim nodeText = Locale2.Instance.GetLocaleText(node.Name, lang)
                    If Not String.IsNullOrEmpty(nodeText) Then node.Text = nodeText
                    ' 处理第二级，其他级可依此类推
                    For Each child As TreeNode In node.Nodes
                        Dim str2 = Locale2.Instance.GetLocaleText(child.Name, lang)
                        If Not String.IsNullOrEmpty(str2) Then child.Text = str2
                    Next
                Next
            ElseIf TypeOf item Is ToolStrip Then ' 处理ToolStrip
                ' tool is typed Object since the collection is non-generic, so Name, Text and
                ' DropDownItems bind late.
                For Each tool In DirectCast(item, ToolStrip).Items
                    Dim localeText = Locale2.Instance.GetLocaleText(tool.Name, lang)
                    If Not String.IsNullOrEmpty(localeText) Then tool.Text = localeText
                    ' 处理第二及以上层次
                    If TypeOf tool Is ToolStripDropDownItem Then
                        For Each subTool As ToolStripItem In tool.DropDownItems
                            Dim sub_localeText = Locale2.Instance.GetLocaleText(subTool.Name, lang)
                            If Not String.IsNullOrEmpty(sub_localeText) Then subTool.Text = sub_localeText
                        Next
                    End If
                Next
            ElseIf TypeOf item Is Label OrElse TypeOf item Is Button OrElse TypeOf item Is GroupBox OrElse TypeOf item Is CheckBox Then
                Dim name As String = SeparateNumber(item.Name) '將Name變數與數字分離，如Label1.Name = Label 數字 = 1
                Dim localizedText = Locale2.Instance.GetLocaleText(name, lang)
                If Not String.IsNullOrEmpty(localizedText) Then item.Text = localizedText '只需要更新这些控件即可
            End If
            If item.Controls.Count > 0 Then ChangeUILanguage(lang, item) '递归调用
        Next
        '最后，更新语言
        CurrentLanguage = lang
    End Sub
    ''' <summary>
    ''' Button3 and Button12 both become Button, so numbered controls of one kind share a single
    ''' text.
    ''' </summary>
    Private Function SeparateNumber(ByVal Str As String) As String
        Dim lstData As New List(Of Char)
        For x As Integer = 0 To Str.Count - 1
            If IsNumeric(Str(x)) = False Then lstData.Add(Str(x))
        Next
        Return New String(lstData.ToArray())
    End Function

End Class
