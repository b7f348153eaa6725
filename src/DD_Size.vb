' Declares part of a designer-generated Windows form: a grid, a tab page, a layout panel, labels,
' a text box, a check box and a toolbar button, plus private state.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class DD_Size
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses elsewhere in this partial class attach to these controls'
    ''' events.
    ''' </summary>
    Friend WithEvents DG_DR As System.Windows.Forms.DataGridView
    Friend WithEvents TabPage11 As System.Windows.Forms.TabPage
    Friend WithEvents T_Panel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents AmbTemp As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtAmbTemp As System.Windows.Forms.TextBox
    Friend WithEvents chkVacuum As System.Windows.Forms.CheckBox
    Friend WithEvents Tool_DataBase As System.Windows.Forms.ToolStripButton

    Private DB_Manager As DataBaseManager
    Public UserPassWord As String
    Public Total_Inertia As Single
    Private Pic As Bitmap
    ''' <summary>
    ''' Not declared WithEvents, so its events can be attached only with AddHandler.
    ''' </summary>
    Private Btn_Loading As System.Windows.Forms.Button
End Class
