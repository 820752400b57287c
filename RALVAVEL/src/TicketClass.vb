Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports System.Data.SqlServerCe
Imports System.IO
Imports System.Text

Partial Public Class PanelTicketClass
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Data-access object used throughout this class for ticket, rate, plate and connection
    ''' lookups; CheckTheft gets both of its database connections from it by name.
    ''' </summary>
    Dim GT As GT_DataAccessClass
    ''' <summary>
    ''' Picks which of the two button layouts SetButtonStrip shows.
    ''' </summary>
    Dim AdditionalButtons As Boolean
    ''' <summary>
    ''' CheckCancelCar runs its CancelCarMain query on Conn1 and its CancelCarUpdate query on Conn2;
    ''' it uses both connections as they are and never opens or closes them.
    ''' </summary>
    Private Conn1 As SqlCeConnection
    Private Conn2 As SqlCeConnection
    ''' <summary>
    ''' These adapter and dataset fields are shared by CheckCancelCar and CheckTheft, and each call
    ''' replaces them, so they only hold the result of the most recent query.
    ''' </summary>
    Private TCarDa As SqlCeDataAdapter
    Private TCarDs As DataSet
    Private TUCarDa As SqlCeDataAdapter
    Private TUCarDs As DataSet
    ''' <summary>
    ''' Counts presses of Button3. Its parity decides the mode: an odd count means motorcycle mode.
    ''' </summary>
    Dim MotorButtonClicks As Integer

    Friend WithEvents ButtonReplaceTicketTab As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents ButtonStampTicket As System.Windows.Forms.Button

    Private WithEvents txtbxAuditTickNo As System.Windows.Forms.TextBox
    Private WithEvents txtbxAudit3rdBCD As System.Windows.Forms.TextBox
    Private WithEvents cmbxAuditSeq As System.Windows.Forms.ComboBox
    Private WithEvents txtbxCarNo As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Buttons are hidden by setting their width to 0, not by changing Visible. Layout is suspended
    ''' so that the eight width changes reflow the strip only once.
    ''' </summary>
    Private Sub SetButtonStrip()
        Me.SuspendLayout()
        ' When True, the space navigation, stamp and new-ticket buttons collapse and the
        ' disability, reprint, Button3 and replace-tab buttons appear. The Else branch does the
        ' reverse.
        If AdditionalButtons = True Then
            ButtonParkSpacePrevious.Width = 0
            ButtonParkSpaceNext.Width = 0
            ButtonStampTicket.Width = 0
            ButtonNewTicket.Width = 0
            ButtonDisability.Width = 100
            ButtonReprint.Width = 95
            Button3.Width = 95
            ButtonReplaceTicketTab.Width = 130
        Else
            ButtonParkSpacePrevious.Width = 80
            ButtonParkSpaceNext.Width = 80
            ButtonStampTicket.Width = 130
            ButtonNewTicket.Width = 130
            ButtonDisability.Width = 0
            ButtonReprint.Width = 0
            Button3.Width = 0
            ButtonReplaceTicketTab.Width = 0
        End If
        Me.ResumeLayout()
    End Sub

    Private Sub ButtonReplaceTicketTab_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonReplaceTicketTab.Click
        ' On tab index 2, BarcodeScanner_OnGetBarcodeEvent fills the three replace-ticket boxes
        ' from 16-character scans.
        TabControlTicket.SelectedIndex = 2
    End Sub

    Private Sub ComboBoxCarColor_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBoxCarColor.KeyPress
        ' Pressing Enter in the color box issues a new ticket directly. It passes Nothing for both
        ' arguments, so the handler receives no sender or event data.
        If AscW(e.KeyChar) = System.Windows.Forms.Keys.Enter Then
            ButtonNewTicket_Click(Nothing, Nothing)
        End If
    End Sub

    '-------------------------------------車單號碼補格------------------------------------------
    '取消
    Private Sub btnCancelAudit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancelAudit.Click
        ' Index 0 of cmbxAuditSeq is the "nothing chosen" state, which btnComfirmAudit_Click
        ' rejects.
        txtbxAuditTickNo.Text = String.Empty : txtbxAudit3rdBCD.Text = String.Empty
        txtbxCarNo.Text = String.Empty : cmbxAuditSeq.SelectedIndex = 0
    End Sub

    '確定
    Private Sub btnComfirmAudit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnComfirmAudit.Click
        ' The whole control stays disabled while the photo flow runs and is re-enabled on both
        ' exit paths.
        Me.Enabled = False
        ' All four fields are required, and a sequence index of 0 counts as empty.
        If txtbxAuditTickNo.Text = "" Or txtbxAudit3rdBCD.Text = "" Or _
            txtbxCarNo.Text = "" Or cmbxAuditSeq.SelectedIndex = 0 Then
            MsgBox("[單號][稽核][車號][格數]不可為空!!")
            Me.Enabled = True
            Exit Sub
        End If

        ' The last argument is SelectedIndex + 1, so choosing index 2 passes 3.
        ComSlotPhotoShootingFlow(txtbxAuditTickNo.Text, txtbxAudit3rdBCD.Text, txtbxCarNo.Text, cmbxAuditSeq.SelectedIndex + 1)
        Me.Enabled = True
    End Sub

    '統計
    Private Sub btnStatistic_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnStatistic.Click
        Me.Enabled = False
        ' Today's file is named from the date as yyyyMMdd, the machine ID and the suffix "_2.txt",
        ' and it is read from DataPath\TicketData.
        Dim FileName As String = Now().ToString("yyyyMMdd") & "_" & GT.MachineID & "_2.txt"
        Dim iCount As Int32 = 0
        Dim strLine As String
        If Not (System.IO.File.Exists(GT.DataPath & "\" & "TicketData" & "\" & FileName)) Then
            MsgBox("今日補格資料不存在!!")
            Me.Enabled = True
            Exit Sub
        End If

        ' The file is read as BIG5. Any line containing the logged-in employee ID anywhere in its
        ' text counts once.
        Dim MyFile As New System.IO.StreamReader(GT.DataPath & "\" & "TicketData" & "\" & FileName, System.Text.Encoding.GetEncoding("BIG5"))
        Do Until MyFile.EndOfStream = True
            strLine = MyFile.ReadLine
            If strLine.Contains(GT.LoginEmployeeID) Then
                iCount += 1
            End If
        Loop
        MyFile.Close()

        MsgBox("今日補格統計:" & iCount.ToString, MsgBoxStyle.OkOnly, "補格統計(" & GT.LoginEmployeeName & ")")
        Me.Enabled = True
    End Sub

    ''' <summary>
    ''' Returns "T$" followed by a postal code when the plate appears in either cancelled-plate
    ''' table, and "F$" otherwise. ButtonDisability_Click splits this result on "$". If either
    ''' database file is missing, the result is "F$", so the plate is treated as not cancelled.
    ''' </summary>
    Public Function CheckCancelCar(ByVal CarNo As String) As String
        Dim bolExist As Boolean = False
        Dim ZipCode As String = ""
        Dim ZipCodeUp As String = ""
        Dim Cmd As SqlCeCommand
        Dim Cmd2 As SqlCeCommand
        Dim TempDa As SqlCeDataAdapter
        Dim TempTable As System.Data.DataTable
        Dim CheckCancelCarDBExistMsg As String
        Dim CheckCancelCarExistMsg As String = ""

        CheckCancelCarDBExistMsg = CheckCancelCarDBExist()
        If CheckCancelCarDBExistMsg <> "" Then
            CheckCancelCarExistMsg = "F$"
            Return CheckCancelCarExistMsg
        End If

        ' Looks up the plate in the main table. The first matching row supplies ZipCode.
        Cmd = New SqlCeCommand
        Cmd.CommandText = "SELECT * FROM CancelCarMain WHERE CarNo = @CarNo"
        Cmd.Parameters.AddWithValue("@CarNo", If(CarNo, ""))
        Cmd.Connection = Conn1
        TCarDa = New SqlCeDataAdapter(Cmd)
        TCarDs = New DataSet
        TCarDa.Fill(TCarDs)
        If TCarDs.Tables(0).Rows.Count > 0 Then
            bolExist = True
            ZipCode = TCarDs.Tables(0).Rows(0).Item("ZipCode").ToString.Trim
        End If

        TempTable = New System.Data.DataTable
        TempDa = New SqlCeDataAdapter(Cmd)
        TempDa.Fill(TempTable)
        If TempTable.Rows.Count > 0 Then
            bolExist = True
            ZipCode = (TempTable.Rows(0).Item("ZipCode")).ToString.Trim
        End If

        ' Looks up the plate in the update table on the second connection. The first matching row
        ' supplies ZipCodeUp.
        Cmd2 = New SqlCeCommand
        Cmd2.CommandText = "SELECT * FROM CancelCarUpdate WHERE CarNo = @CarNo"
        Cmd2.Parameters.AddWithValue("@CarNo", If(CarNo, ""))
        Cmd2.Connection = Conn2
        TUCarDa = New SqlCeDataAdapter(Cmd2)
        TUCarDs = New DataSet
        TUCarDa.Fill(TUCarDs)
        If TUCarDs.Tables(0).Rows.Count > 0 Then
            bolExist = True
            ZipCodeUp = TUCarDs.Tables(0).Rows(0).Item("ZipCode").ToString.Trim
        End If

        ' The update table's postal code takes precedence. For example, main "123" and update
        ' "456" give "T$456". A plate found with both codes empty gives "T$" with nothing after
        ' it.
        If bolExist = False Then
            CheckCancelCarExistMsg = "F$"
        Else
            If ZipCode <> "" And ZipCodeUp <> "" Then
                CheckCancelCarExistMsg = "T$" & ZipCodeUp
            ElseIf ZipCode <> "" Then
                CheckCancelCarExistMsg = "T$" & ZipCode
            ElseIf ZipCodeUp <> "" Then
                CheckCancelCarExistMsg = "T$" & ZipCodeUp
            Else : CheckCancelCarExistMsg = "T$" & ZipCodeUp
            End If
        End If

        Return CheckCancelCarExistMsg
    End Function

    ''' <summary>
    ''' Returns an empty string only when both files exist under \SDMMC. Otherwise it returns one
    ''' message line for each missing file.
    ''' </summary>
    Public Function CheckCancelCarDBExist() As String
        Dim CheckCancelCarDBExistMsg As String = ""
        If Not (System.IO.File.Exists("\SDMMC\CancelCar.sdf")) Then
            CheckCancelCarDBExistMsg = CheckCancelCarDBExistMsg & "註銷牌照主檔CancelCar.sdf不存在!" & Environment.NewLine
        End If
        If Not (System.IO.File.Exists("\SDMMC\CancelCarUpdate.sdf")) Then
            CheckCancelCarDBExistMsg = CheckCancelCarDBExistMsg & "註銷牌照異動檔CancelCarUpdate.sdf不存在!"
        End If
        Return CheckCancelCarDBExistMsg
    End Function

    ''' <summary>
    ''' Toggles between motorcycle and car mode; ButtonDisability_Click reads MotorClick. Motorcycle
    ''' mode fixes the space at "0000", locks space entry and navigation, colors the panels (255, 0,
    ''' 153) and loads the motorcycle type, make and color lists. Car mode restores space "0001",
    ''' the light blue color and the car lists.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        MotorButtonClicks += 1

        ' For example, the first press makes the count 1, which is odd, so motorcycle mode is on;
        ' the second press makes it 2 and returns to car mode.
        If MotorButtonClicks Mod 2 <> 0 Then
            MotorClick = True
            MotorClick_Luye = False
            TextBoxParkSpace.Text = "0000"
            TextBoxParkSpace.Enabled = False
            ButtonParkSpacePrevious.Enabled = False
            ButtonParkSpaceNext.Enabled = False
            LabelSpaceStatus.Visible = False
            LabelSpaceStatus.Text = ""
            PanelLayout2.BackColor = Color.FromArgb(255, 0, 153)
            PanelLayout3.BackColor = Color.FromArgb(255, 0, 153)
            PanelLayout4.BackColor = Color.FromArgb(255, 0, 153)
            PanelLayout5.BackColor = Color.FromArgb(255, 0, 153)
            PanelLayout6.BackColor = Color.FromArgb(255, 0, 153)
            PanelLayout13.BackColor = Color.FromArgb(255, 0, 153)
            PanelTicketIssue.BackColor = Color.FromArgb(255, 0, 153)
            LabelParkSections.BackColor = Color.FromArgb(255, 0, 153)
            LabelParkSpaceVehiclePlate.BackColor = Color.FromArgb(255, 0, 153)
            LabelClock.BackColor = Color.FromArgb(255, 0, 153)
            LoadVehicleTypeMoto()
            LoadVehicleMakeMoto()
            LoadVehicleColorMoto()
            TextBoxCarPlate.Focus()
        Else
            MotorClick = False
            MotorClick_Luye = False
            TextBoxParkSpace.Text = "0001"
            TextBoxParkSpace.Enabled = True
            ButtonParkSpacePrevious.Enabled = True
            ButtonParkSpaceNext.Enabled = True
            LabelSpaceStatus.Visible = True
            PanelLayout2.BackColor = Color.FromArgb(192, 224, 255)
            PanelLayout3.BackColor = Color.FromArgb(192, 224, 255)
            PanelLayout4.BackColor = Color.FromArgb(192, 224, 255)
            PanelLayout5.BackColor = Color.FromArgb(192, 224, 255)
            PanelLayout6.BackColor = Color.FromArgb(192, 224, 255)
            PanelLayout13.BackColor = Color.FromArgb(192, 224, 255)
            PanelTicketIssue.BackColor = Color.FromArgb(192, 224, 255)
            LabelParkSections.BackColor = Color.FromArgb(192, 224, 255)
            LabelParkSpaceVehiclePlate.BackColor = Color.FromArgb(192, 224, 255)
            LabelClock.BackColor = Color.FromArgb(192, 224, 255)
            LoadVehicleType()
            LoadVehicleMake()
            LoadVehicleColor()
            TextBoxCarPlate.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Returns True when the plate is in LostCarMain or LostCarUpdate. However, if the top update
    ''' row's first column is "2", "6" or "8", the result is False, even when the main table
    ''' matched.
    ''' </summary>
    Public Function CheckTheft(ByVal CarNo As String) As Boolean

        Dim bolExist As Boolean = False
        Dim Cmd As SqlCeCommand
        Dim Cmd2 As SqlCeCommand
        Cmd = New SqlCeCommand

        '查盜竊車主檔        
        Cmd.CommandText = "Select * from LostCarMain where Car_No = @CarNo"
        Cmd.Parameters.AddWithValue("@CarNo", If(CarNo, ""))
        ' Each query gets its connection by name from GT.GetSDFConn. Both connections are closed
        ' at the end of this method.
        Cmd.Connection = GT.GetSDFConn("TheftCar")
        TCarDa = New SqlCeDataAdapter(Cmd)
        TCarDs = New DataSet
        TCarDa.Fill(TCarDs)
        If TCarDs.Tables(0).Rows.Count > 0 Then
            bolExist = True
        End If

        '查盜竊車更新檔    
        Cmd2 = New SqlCeCommand
        ' Sorting by s in descending order puts the row with the highest s first, and only that
        ' row is examined below.
        Cmd2.CommandText = "Select * from LostCarUpdate where Car_No = @CarNo order by s desc"
        Cmd2.Parameters.AddWithValue("@CarNo", If(CarNo, ""))
        Cmd2.Connection = GT.GetSDFConn("TheftCarUpdate")
        TUCarDa = New SqlCeDataAdapter(Cmd2)
        TUCarDs = New DataSet
        TUCarDa.Fill(TUCarDs)
        If TUCarDs.Tables(0).Rows.Count > 0 Then
            bolExist = True
            ' Only the first column of the top row is tested, after trimming. Any value other than
            ' 2, 6 or 8 keeps the match.
            If ((TUCarDs.Tables(0).Rows(0).Item(0))).ToString.Trim = "2" _
                Or ((TUCarDs.Tables(0).Rows(0).Item(0))).ToString.Trim = "6" _
                Or ((TUCarDs.Tables(0).Rows(0).Item(0))).ToString.Trim = "8" Then
                bolExist = False

            End If
        End If

        ' The commands are disposed, but the adapters and datasets stay in the shared fields until
        ' the next lookup replaces them.
        Cmd.Connection.Close()
        Cmd2.Connection.Close()
        Cmd.Dispose()
        Cmd2.Dispose()

        Return bolExist
    End Function

End Class

Namespace WebReference
''' <summary>
''' SOAP client for the PDAService web service. Each operation has a blocking method and a Begin/End
''' pair for calling it asynchronously.
''' </summary>
<System.Web.Services.WebServiceBindingAttribute(Name:="PDAServiceSoap", [Namespace]:="http://tempuri.org/")> _
<System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class PDAService
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

    ''' <summary>
    ''' The endpoint is fixed here in the constructor. Setting Url after construction redirects
    ''' every later call.
    ''' </summary>
    Public Sub New()
        MyBase.New
        Me.Url = "http://192.168.23.167/GT/ws/PDAService.asmx"
    End Sub

    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/WriteData", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function WriteData(ByVal FileName As String, ByVal PDAData As String) As String
        ' Invoke sends the request and blocks until the reply arrives. Element 0 of the returned
        ' array holds the service's string result.
        Dim results() As Object = Me.Invoke("WriteData", New Object() {FileName, PDAData})
        Return CType(results(0), String)
    End Function

    ''' <summary>
    ''' Starts WriteData without blocking. The result is available only by passing the returned
    ''' IAsyncResult to EndWriteData.
    ''' </summary>
    Public Function BeginWriteData(ByVal FileName As String, ByVal PDAData As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("WriteData", New Object() {FileName, PDAData}, callback, asyncState)
    End Function

    Public Function EndWriteData(ByVal asyncResult As System.IAsyncResult) As String
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0), String)
    End Function

    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetData", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function GetData(ByVal SQL As String, ByVal dsname As String, ByVal Password As String) As System.Data.DataSet
        ' Sends the SQL text, dataset name and password to the service and casts its first output
        ' to a DataSet.
        Dim results() As Object = Me.Invoke("GetData", New Object() {SQL, dsname, Password})
        Return CType(results(0), System.Data.DataSet)
    End Function

    ''' <summary>
    ''' The asynchronous form of GetData. EndGetData must receive this IAsyncResult to obtain the
    ''' DataSet.
    ''' </summary>
    Public Function BeginGetData(ByVal SQL As String, ByVal dsname As String, ByVal Password As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetData", New Object() {SQL, dsname, Password}, callback, asyncState)
    End Function

    Public Function EndGetData(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0), System.Data.DataSet)
    End Function

End Class
End Namespace
