' Declares the controls and private state of the designer-generated Windows Forms window LM_Size,
' holding its layout panels, text boxes, labels, check box and toolbar button as Friend fields
' that other code in the same assembly can reach.
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class LM_Size
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Because each control field is declared WithEvents, methods of this class can attach to its
    ''' events with Handles clauses, and assigning a new control to the field moves those handlers
    ''' to it.
    ''' </summary>
    Friend WithEvents RG_Panel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TxtRGr As System.Windows.Forms.TextBox
    Friend WithEvents RGP As System.Windows.Forms.Label
    Friend WithEvents RGR As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents RGAV As System.Windows.Forms.Label
    Friend WithEvents RGC As System.Windows.Forms.Label
    Friend WithEvents TxtRGav As System.Windows.Forms.TextBox
    Friend WithEvents TxtRGc As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TxtRGpower As System.Windows.Forms.TextBox
    Friend WithEvents TabPage11 As System.Windows.Forms.TabPage
    Friend WithEvents T_Panel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents AmbTemp As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtAmbTemp As System.Windows.Forms.TextBox
    Friend WithEvents D_Panel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtNoD As System.Windows.Forms.TextBox
    Friend WithEvents chkVacuum As System.Windows.Forms.CheckBox
    Friend WithEvents Tool_DataBase As System.Windows.Forms.ToolStripButton

    ''' <summary>
    ''' Holds Nothing until a DataBaseManager is assigned to it.
    ''' </summary>
    Private DB_Manager As DataBaseManager
    Public UserPassWord As String           '設定使用者密碼
    ''' <summary>
    ''' Holds Nothing until a Bitmap is assigned; a Bitmap owns GDI resources that are released by
    ''' calling Dispose.
    ''' </summary>
    Private Pic As Bitmap
End Class
