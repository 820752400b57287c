' An on-screen keyboard control that fills a host panel, lays its buttons out on a seven-column
' grid, and types into whichever watched control last lost focus. The constructor wires each child
' button's Click to one handler and then sizes the keys; Watch must be called for each target
' control so that its focus loss records it. A key press edits a TextBox's text and caret or picks
' a ComboBox item, returns focus to that control, and then forgets it.
Imports System.Data.SqlServerCe

Public Class ControlTouchkey
    ' 最後按下的控制項，從這個控制項獲得目前焦點
    Private LastFocusControl As Control

    ' 資料庫存取模組
    Dim GT As GT_DataAccessClass
    ' 配置觸控鍵盤
    Public Sub New(ByVal HomePanel As Panel)
        ' 設計工具的呼叫
        InitializeComponent()

        ' 偵測全部的按鈕
        For Each BTN As Button In MyBase.Controls
            AddHandler BTN.Click, AddressOf TouchKeyboardKeyDown
        Next
        ' 將本物件添加到與目前控制項
        HomePanel.Controls.Add(Me)
        ' Docking comes before ArrangeKeys because the key sizes are taken from this control's
        ' filled width and height.
        Me.Dock = DockStyle.Fill
        Me.ArrangeKeys()

    End Sub

    ' 偵測焦點
    Public Sub Watch(ByVal ControlItem As Control)
        ' Clicking a key takes focus, so the target's LostFocus fires before the key's Click and
        ' records the target here.
        AddHandler ControlItem.LostFocus, AddressOf CatchLastControl
    End Sub

    ' 取得失去焦點前的控制項
    Private Sub CatchLastControl(ByVal sender As Object, ByVal e As System.EventArgs)
        LastFocusControl = sender
    End Sub

    ' 觸控按鍵事件
    Private Sub TouchKeyboardKeyDown(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If LastFocusControl Is Nothing Then Return

        ' 取得目前的控制項
        Dim TouchKey As Button = CType(sender, Button)
        ' 若取得文字方塊
        If TypeOf (LastFocusControl) Is TextBox Then
            ' 若是文字方塊，則模擬鍵盤輸入
            Dim TB As TextBox = CType(LastFocusControl, TextBox)
            ' The caret and selection are read before Text is reassigned, because changing Text
            ' resets them.
            Dim SelectionStart As Integer = TB.SelectionStart
            Dim SelectionLength As Integer = TB.SelectionLength
            Dim Text As String = TB.Text

            ' 判定按下的值
            If TouchKey.Name = "ButtonBackspace" Then
                ' 若按下退格
                If SelectionLength = 0 Then
                    ' 若沒選取，則退1格
                    If SelectionStart <> 0 Then
                        ' Example: for "AB12" with the caret at 3, index 2 is removed, giving
                        ' "AB2" with the caret at 2.
                        TB.Text = Text.Remove(SelectionStart - 1, 1)
                        TB.Select(SelectionStart - 1, 0)
                    End If
                Else
                    ' 有選取，退掉選取内容
                    TB.Text = Text.Remove(SelectionStart, SelectionLength)
                    TB.Select(SelectionStart, 0)
                End If
            ElseIf TouchKey.Name = "ButtonClear" Then
                ' 若按下清除
                TB.Text = ""
                TB.Select(0, 0)
                ' 若傳票列印中，重設列印的參數
                Try
                    ' Any exception from this reset is discarded, so the refocus below still
                    ' happens.
                    GT_main.PanelTicket.ResetTicketIssue()
                Catch ex As Exception

                End Try

            Else
                ' 避免輸入超出範圍
                If TB.Text.Length < TB.MaxLength Then
                    ' 輸入文字
                    TB.Text = Text.Remove(SelectionStart, SelectionLength).Insert(SelectionStart, TouchKey.Text.ToUpper)
                    ' Example: for "AB" with the caret at 1, key "c" gives "ACB" with the caret at
                    ' 2.
                    TB.Select(SelectionStart + 1, 0)
                End If
            End If
            ' 將焦點交還回去
            TB.Focus()

        ElseIf TypeOf (LastFocusControl) Is ComboBox Then
            Dim CB As ComboBox = CType(LastFocusControl, ComboBox)

            ' Keys 1 to 9 select the item with that 1-based number, clamped to the last item. For
            ' example, key 5 with three items selects index 2.
            If "123456789".Contains(TouchKey.Text) Then
                If CInt(TouchKey.Text) > CB.Items.Count Then
                    CB.SelectedIndex = CB.Items.Count - 1
                Else
                    CB.SelectedIndex = CInt(TouchKey.Text) - 1
                End If
            End If
            CB.Focus()
        End If
        ' Cleared so that a later press acts only after a watched control loses focus again.
        LastFocusControl = Nothing
    End Sub

    ' 鍵盤佈局
    Public Sub ArrangeKeys()
        ' 取排列字串
        Const KeyLayout As String = "ABCDEFGHIJKLMNOPQRSTUVWXYZ<<12345-清67890-清"
        ' 取尺寸
        Dim ButtonSize As New Size(Me.Width / 7, Me.Height / 6)

        ' 中止監視面板
        SuspendLayout()

        ' 規劃排列按鈕
        For Each BTN As Button In MyBase.Controls
            BTN.TabStop = False
            Select Case BTN.Name
                Case "ButtonBackspace"
                    BTN.Width = ButtonSize.Width * 2
                    BTN.Height = ButtonSize.Height
                    ' A key's cell is its index in KeyLayout: column is the index mod 7 and row is
                    ' the index divided by 7, rounded down. For example, "<" at index 26 starts at
                    ' column 5, row 3, and the doubled "<<" gives it two columns.
                    BTN.Location = New Point((KeyLayout.IndexOf("<") Mod 7) * ButtonSize.Width, Math.Floor(KeyLayout.IndexOf("<") / 7) * ButtonSize.Height)
                Case "ButtonDash"
                    BTN.Width = ButtonSize.Width
                    BTN.Height = ButtonSize.Height * 2
                    ' IndexOf finds the first "-" at index 33, which is column 5, row 4. The
                    ' second "-" at index 40 marks the row 5 cell that the double height covers.
                    BTN.Location = New Point((KeyLayout.IndexOf(BTN.Text) Mod 7) * ButtonSize.Width, Math.Floor(KeyLayout.IndexOf(BTN.Text) / 7) * ButtonSize.Height)
                Case "ButtonClear"
                    BTN.Width = ButtonSize.Width
                    BTN.Height = ButtonSize.Height * 2
                    BTN.Location = New Point((KeyLayout.IndexOf(BTN.Text) Mod 7) * ButtonSize.Width, Math.Floor(KeyLayout.IndexOf(BTN.Text) / 7) * ButtonSize.Height)
                Case Else
                    BTN.Size = ButtonSize
                    BTN.Location = New Point((KeyLayout.IndexOf(BTN.Text) Mod 7) * ButtonSize.Width, Math.Floor(KeyLayout.IndexOf(BTN.Text) / 7) * ButtonSize.Height)
            End Select
        Next

        ' 恢復監視面板
        ResumeLayout()
    End Sub

End Class
