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
    ''' The on-screen keypad, made on the first visit to the ticket tab.
    ''' </summary>
    Dim Touchkey As ControlTouchkey
    ''' <summary>
    ''' Set when the officer accepts a stamp photo; the stamp flow then stamps the next due slot too.
    ''' </summary>
    Public ConStamp As Boolean

    '2345数据库
    '7890数据库


    ''' <summary>
    ''' The answer of the last theft check of a new ticket's plate.
    ''' </summary>
    Private IsLost As Boolean

End Class
