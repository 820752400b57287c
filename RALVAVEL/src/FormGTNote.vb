''' <summary>
''' Collects a choice in ComboBoxNote: Cancel empties its text before closing, while OK closes only
''' when text is present and otherwise shows a prompt.
''' </summary>
Public Class FormGTNote

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        Me.ComboBoxNote.Text = ""
        Me.Close()
    End Sub

    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        If Me.ComboBoxNote.Text = "" Then
            MsgBox("請選擇縣市!")
        Else
            Me.Close()
        End If

    End Sub

End Class
