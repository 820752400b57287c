' Handles the road-section screen of the ticket panel: it turns checked park and road nodes in a
' tree into a display-to-ID map, passes the chosen IDs to GT for rates and the next parking space,
' and then shows the ticket screen. It also fills the vehicle type, make and colour lists from GT,
' with separate car and motorcycle sources bound to the same three combo boxes, so the last set
' loaded replaces the other. A timer keeps the clock and battery label current.
Imports System.Data.SqlServerCe
Imports OpenNETCF.IO.Serial
Imports System.Runtime.InteropServices
Imports System.Math
Partial Public Class PanelTicketClass
    Inherits System.Windows.Forms.UserControl

    Public WithEvents ComboBoxCarType As System.Windows.Forms.ComboBox
    Public WithEvents ComboBoxCarColor As System.Windows.Forms.ComboBox
    Public WithEvents ComboBoxCarMake As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Scanner events are wired through WithEvents; reselecting a section turns scanning off.
    ''' </summary>
    Private WithEvents BarcodeScanner As Scanner

    Private Sub EnableScanner(ByVal Enable As Boolean)
        BarcodeScanner.EnableScanner(Enable)
    End Sub

    Private Sub ButtonSectionSelected_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSectionSelected.Click
        Dim TempDic As Dictionary(Of String, String) = New Dictionary(Of String, String)
        Dim TempStrAry1, TempStrAry2 As String()

        Dim FinalDisplay, FinalValue, ParkID As String
        Dim AvalRoadIDs As New List(Of String)

        ' Only checked road (child) nodes count; a checked park node with no checked roads adds
        ' nothing.
        Dim Nodes As TreeNodeCollection = TreeViewParkRoadSections.Nodes

        'enumerator each Park item in TreeView
        For Each n As TreeNode In Nodes
            'enumerator each Road item in Park item
            For Each n_child As TreeNode In n.Nodes
                'if the road item is checked
                If n_child.Checked = True Then
                    'get park name and road name(array)
                    TempStrAry1 = n.Text.Split("-")
                    ' Node text is expected as "ID-Name"; the part before the first hyphen is the
                    ' ID.
                    TempStrAry2 = n_child.Text.Split("-")

                    'set display text
                    FinalDisplay = String.Join("", TempStrAry1, 1, TempStrAry1.Count - 1) + " " + String.Join("", TempStrAry2, 1, TempStrAry2.Count - 1)
                    ' Any "|" is stripped from both IDs so that the value splits into exactly two
                    ' parts later.
                    FinalValue = TempStrAry1(0).Replace("|", "") + "|" + TempStrAry2(0).Replace("|", "")
                    AvalRoadIDs.Add(TempStrAry2(0).Replace("|", ""))
                    'set the value of dictionary
                    TempDic.Add(FinalDisplay, FinalValue)
                End If
            Next
        Next

        'check the dictionary has item, and display selected section in combobox
        If TempDic.Count = 0 Then
            MsgBox("您尚未勾選任何停車場或路段")
        Else
            ' GT receives every selected pair as a comma-joined list, for example "P1|R3,P2|R7".
            GT.UserSections = String.Join(",", TempDic.Values.ToArray())
            Call GT.LoadRate(AvalRoadIDs.ToArray())

            With Me.ComboBoxParkSections
                ' A BindingSource over a dictionary lists KeyValuePair items, which is why the
                ' members are Key and Value.
                .DataSource = New BindingSource(TempDic, Nothing)
                .DisplayMember = "Key"
                .ValueMember = "Value"
                ' The first entry is selected before the ticket screen opens, so SelectedValue
                ' below reads that pair.
                .SelectedIndex = 0
            End With
            Call ShowTicketIssue()
            Dim ParkArraytemp() As String
            ParkArraytemp = ComboBoxParkSections.SelectedValue.ToString.Split("|")
            ' The part before "|" is the park ID and the part after it is the road prefix.
            ParkID = ParkArraytemp(0)
            Dim RoadArraytemp() As String
            RoadArraytemp = ComboBoxParkSections.SelectedValue.ToString.Split("|")
            Dim RoadPrefix As String = RoadArraytemp(1)
            TextBoxParkSpace.Text = GT.GetNextParkingSpace(ParkID, RoadPrefix, "")
            ' In motorcycle mode the computed space is replaced by "0000".
            If MotorClick = True Then
                TextBoxParkSpace.Text = "0000"
            End If
        End If

    End Sub


    Private Sub LoadVehicleType()
        With Me.ComboBoxCarType
            .DataSource = GT.GetVehicleType
            .DisplayMember = "TypeName"
            .ValueMember = "TypeID"
            ' The first item is selected only when the source has rows, because setting
            ' SelectedIndex to 0 on an empty list would throw.
            If .Items.Count > 0 Then
                .SelectedIndex = 0
            End If
        End With
    End Sub
    Private Sub LoadVehicleMake()
        With Me.ComboBoxCarMake
            .DataSource = GT.GetVehicleMake
            .ValueMember = "MakeID"
            .DisplayMember = "MakeName"
            If .Items.Count > 0 Then
                .SelectedIndex = 0
            End If
        End With
    End Sub
    Private Sub LoadVehicleColor()
        With Me.ComboBoxCarColor
            .DataSource = GT.GetVehicleColor
            .ValueMember = "ColorID"
            .DisplayMember = "ColorName"
            If .Items.Count > 0 Then
                .SelectedIndex = 0
            End If
        End With
    End Sub

    ''' <summary>
    ''' The motorcycle loaders fill the same controls as the car loaders, replacing their lists.
    ''' </summary>
    Private Sub LoadVehicleTypeMoto()
        With Me.ComboBoxCarType
            .DataSource = GT.GetGTVehicleTypeMoto
            .DisplayMember = "TypeName"
            .ValueMember = "TypeID"
            If .Items.Count > 0 Then
                .SelectedIndex = 0
            End If
        End With
    End Sub
    Private Sub LoadVehicleMakeMoto()
        With Me.ComboBoxCarMake
            .DataSource = GT.GetGTVehicleMakeMoto
            .ValueMember = "MakeID"
            .DisplayMember = "MakeName"
            If .Items.Count > 0 Then
                .SelectedIndex = 0
            End If
        End With
    End Sub
    Private Sub LoadVehicleColorMoto()
        With Me.ComboBoxCarColor
            .DataSource = GT.GetGTVehicleColorMoto
            .ValueMember = "ColorID"
            .DisplayMember = "ColorName"
            If .Items.Count > 0 Then
                .SelectedIndex = 0
            End If
        End With
    End Sub

    Private Sub Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer.Tick
        ' The year is reduced by 1911 before the formatted month, day and time are appended,
        ' followed by the battery percentage.
        LabelClock.Text = CStr(Now.Year - 1911) & Now.ToString("年MM月dd日 HH:mm:ss") & " 電量:" & CStr(BatteryPower())
    End Sub

    Private Sub ButtonResetRoadSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonResetRoadSelect.Click

        ' Parent and child checks are both cleared, so the next confirmation starts with no
        ' selections.
        Dim Nodes As TreeNodeCollection = Me.TreeViewParkRoadSections.Nodes
        For Each n As TreeNode In Nodes
            n.Checked = False
            For Each child As TreeNode In n.Nodes
                child.Checked = False
            Next
        Next
    End Sub

    Private Sub ButtonSectionReselect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSectionReselect.Click
        Call ShowRoadSelection()
        Me.BarcodeScanner.EnableScanner(False)
    End Sub

    Public Function BatteryPower() As Integer
        Dim m As New Device.SYSTEM_POWER_STATUS_EX2
        ' A zero result means the power status could not be read; the method then reports 0
        ' percent.
        If Device.GetSystemPowerStatusEx2(m, Marshal.SizeOf(m), False) > 0 Then
            Return m.BatteryLifePercent
        End If
        Return 0
    End Function

    Private Sub ButtonPlateOCR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPlateOCR.Click
        ButtonPlateOCR.Enabled = False
        ButtonPlateOCR.Enabled = True
    End Sub
End Class
