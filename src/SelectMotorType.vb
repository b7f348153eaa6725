''' <summary>
''' On load, builds one MotorData, initialises it, and gives it to both an LM_Size and a DD_Size
''' form, together with a single DataBaseManager built from its MotorTable2, so both forms work on
''' the same objects. Each form is shown and then hidden at once, so both exist before first use.
''' Button1 and Button2 then only make the LM or DD form visible again.
''' </summary>
Public Class SelectMotorType
    Dim MD As MotorData
    Dim DB_Manager As DataBaseManager
    Dim LM_SizeForm As LM_Size
    Dim DD_SizeForm As DD_Size
    Private Sub SelectMotorType_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        MD = New MotorData
        MD.MD_initial()

        DB_Manager = New DataBaseManager(MD.MotorTable2)
        LM_SizeForm = New LM_Size(MD, DB_Manager)
        DD_SizeForm = New DD_Size(MD, DB_Manager)

        LM_SizeForm.Show()
        LM_SizeForm.Visible = False

        DD_SizeForm.Show()
        DD_SizeForm.Visible = False

    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        LM_SizeForm.Show()
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        DD_SizeForm.Show()
    End Sub
End Class
