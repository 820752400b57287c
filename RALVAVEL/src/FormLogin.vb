''' <summary>
''' Login form that takes an employee number and password, typed directly or through a
''' ControlTouchkey tied to PanelKeyPanel that watches both boxes. Enter or Tab moves focus from the
''' number box to the password box, and from there starts the login. The login waits until GT
''' reports initialized, then passes both strings to GT.Login. A False result shows an error box,
''' and an exception shows its message.
''' </summary>
Public Class FormLogin
    Private GT As GT_DataAccessClass
    Private TouchKey As ControlTouchkey
    Public Sub New(ByVal GT_DataAccess As GT_DataAccessClass)
        InitializeComponent()
        GT = GT_DataAccess
        TouchKey = New ControlTouchkey(PanelKeyPanel)
        TouchKey.Watch(TextBoxEmployeeNumber)
        TouchKey.Watch(TextBoxPassword)
        TextBoxEmployeeNumber.Focus()
    End Sub
    Private Sub ButtonLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonLogin.Click
        Dim Username As String = TextBoxEmployeeNumber.Text
        Dim Password As String = TextBoxPassword.Text

        ' Polls every 50 ms until the data layer reports ready, disabling the form during each
        ' wait, in which the pending messages are handled; the loop only ends once IsInitialized
        ' is true.
        While (GT.IsInitialized = False)
            Me.Enabled = False
            Application.DoEvents()
            System.Threading.Thread.Sleep(50)
            Me.Enabled = True
        End While

        Try
            ' A True result leaves the form as it is; only a False result gives the user feedback.
            If GT.Login(Username, Password) = True Then
            Else
                MsgBox("帳號或密碼錯誤，請重新輸入。", MsgBoxStyle.Critical, "訊息")
            End If
        Catch err As Exception
            MsgBox(err.Message)
        End Try
    End Sub

    Private Sub TextBoxEmployeeNumber_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBoxEmployeeNumber.KeyDown
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then
            TextBoxPassword.Focus()
        End If
    End Sub

    Private Sub TextBoxPassword_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBoxPassword.KeyDown
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then
            ButtonLogin.Focus()
            ' Calls the click handler directly with the key event's arguments, so Enter or Tab
            ' takes the same wait-and-login path as a button click.
            ButtonLogin_Click(sender, e)
        End If
    End Sub


End Class
