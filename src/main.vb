''' <summary>
''' Start window that creates the shared data objects on load, opens LM_Size, DD_Size or the
''' database manager, hides itself meanwhile and reappears when that window closes. Lang_now keeps
''' the language chosen in Combo_Lang by index and is written back to the combo each time the window
''' reappears.
''' </summary>
Public Class main

    ''' <summary>
    ''' Order must match the items of Combo_Lang, since SelectedIndex is cast straight to this enum.
    ''' </summary>
    Public Enum LangType
        Eng
        Zh_TW
        Zh_CN
        ja_JP
        de_DE
    End Enum

    Public Lang_now As LangType = LangType.Eng '初始化為英文

    Protected Friend MD As MotorData
    Public DB_Manager As DataBaseManager
    Public LM_SizeForm As LM_Size
    Public DD_SizeForm As DD_Size


    Private Sub main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MD = New MotorData
        MD.MD_initial()
        DB_Manager = New DataBaseManager(MD.MotorTable2)

        Combo_Lang.SelectedIndex = Lang_now
    End Sub

    Private Sub LM_Click(sender As Object, e As EventArgs) Handles Button1.Click
        LM_SizeForm = New LM_Size(MD, DB_Manager)
        LM_SizeForm.Show()
        Me.Visible = False
        AddHandler LM_SizeForm.FormClosed, Sub() Showup() '關閉後顯示本視窗
    End Sub

    Private Sub DD_Click(sender As Object, e As EventArgs) Handles Button2.Click
        DD_SizeForm = New DD_Size(MD, DB_Manager)
        DD_SizeForm.Show()
        Me.Visible = False
        AddHandler DD_SizeForm.FormClosed, Sub() Showup() '關閉後顯示本視窗
    End Sub
    Private Sub Showup()
        Me.Visible = True
        Combo_Lang.SelectedIndex = Lang_now
    End Sub

    Private Sub Combo_Lang_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Combo_Lang.SelectedIndexChanged
        Dim combobox = DirectCast(sender, ComboBox)
        Lang_now = DirectCast(combobox.SelectedIndex, LangType)
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        DB_Manager.Show()
        Me.Visible = False
        AddHandler DB_Manager.FormClosing, AddressOf DB_Manager_FormClosing '關閉後顯示本視窗

    End Sub
    Private Sub DB_Manager_FormClosing(sender As Object, e As FormClosingEventArgs)
        ' DB_Manager is one form reused across clicks, so the handler removes itself to keep
        ' repeated opens from stacking handlers.
        RemoveHandler DB_Manager.FormClosing, AddressOf DB_Manager_FormClosing
        Showup()
    End Sub
End Class
