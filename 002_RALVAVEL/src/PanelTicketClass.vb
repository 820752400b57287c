Imports OpenNETCF.WindowsCE
Imports System.Data.SqlServerCe
Imports System.Data
Imports System.Runtime.InteropServices
Imports System.Threading
Imports Scanner
Imports System.ComponentModel
Imports RALVAVEL.GT_DataAccessClass
Imports RALVAVEL.PrinterServiceProxy
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PanelTicketClass
    Inherits System.Windows.Forms.UserControl

    'UserControl 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose call; when disposing is
        ' False they are left alone, because other managed objects may already have been
        ' finalized.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on both paths, so the control's own window handle is released either
        ' way.
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TabAudit As System.Windows.Forms.TabPage

    '系统model
    ''' <summary>
    ''' A class-level Dim is Private, the same as the fields marked Private below.
    ''' </summary>
    Dim Touchkey As ControlTouchkey
    ''' <summary>
    ''' This is Public, so code outside this control can read and set it, and it starts False.
    ''' </summary>
    Public ConStamp As Boolean

    '2345数据库
    '7890数据库


    ''' <summary>
    ''' This starts False until it is assigned.
    ''' </summary>
    Private IsLost As Boolean

End Class
