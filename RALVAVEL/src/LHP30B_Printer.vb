' Fills a text template with caller values and sends the result as bytes over a socket handle held
' in a field. The constructor loads the template for a style, stores the MAC and password, and
' queues ResetSocket on the thread pool. Print substitutes the keys, turns each '#' into a CRLF,
' then calls ResetSocket before sending. ResetSocket is synchronized, so the queued call and Print
' cannot open sockets at the same time.
Imports System.Text
Imports System.IO
Imports OpenNETCF.Net.Bluetooth
Public Class LHP30B_Printer
    Dim pTemplate As String
    Dim PrinterMacAddress As String
    Dim PrinterPassword As String
    Dim BlueToothSocket As IntPtr = System.IntPtr.Zero
    ''' <summary>
    ''' Millisecond value of Environment.TickCount at the last ResetSocket call that had a MAC set.
    ''' </summary>
    Dim BlueToothSocketLastReset As Integer = 0

    Public Sub New(ByVal MAC As String, ByVal Password As String, ByVal Style As Integer)
        LoadTemplateFile(Style)
        PrinterMacAddress = MAC
        PrinterPassword = Password
        Threading.ThreadPool.QueueUserWorkItem(AddressOf ResetSocket)
    End Sub
    Public Sub LoadTemplateFile(ByVal Style As Integer)
        Dim R As StreamReader
        ' Any style other than 5, 6, 7 or 10 reads Ticket20.txt.
        Select Case Style
            Case 5
                R = New StreamReader(GetAppPath() & "\Ticket5.txt")
            Case 6
                R = New StreamReader(GetAppPath() & "\Ticket6.txt")

            Case 7
                R = New StreamReader(GetAppPath() & "\Ticket6_Pelravia.txt")

            Case 10
                R = New StreamReader(GetAppPath() & "\Ticket10.txt")
            Case 20
                R = New StreamReader(GetAppPath() & "\Ticket20.txt")
            Case Else
                R = New StreamReader(GetAppPath() & "\Ticket20.txt")
        End Select
        pTemplate = R.ReadToEnd()
        R.Close()
        ' Line breaks in the file are dropped, so only '#' marks line breaks in the printed text.
        pTemplate = pTemplate.Replace(Environment.NewLine, "")

    End Sub
    Public Sub SetBlueToothPrinter(ByVal MAC As String, ByVal Password As String)
        PrinterMacAddress = MAC
        PrinterPassword = Password

        ' Clearing the handle makes the next ResetSocket open a socket with the new MAC and
        ' password.
        If BlueToothSocket <> System.IntPtr.Zero Then
            Device.uniCloseSocket(BlueToothSocket)
            BlueToothSocket = System.IntPtr.Zero
        End If
    End Sub
    Public Function Print(ByVal Values As Dictionary(Of String, String)) As Boolean
        Dim Text As New StringBuilder(pTemplate)
        For Each KVP As KeyValuePair(Of String, String) In Values
            Text.Replace(KVP.Key, KVP.Value)
        Next
        Dim Result As String() = Text.ToString.Split("#"c)


        ResetSocket()
        Try
            ' Splitting on '#' and joining with CRLF, plus a trailing CRLF, turns "A#B" into "A",
            ' CRLF, "B", CRLF.
            Dim Data() As Byte = System.Text.Encoding.Default.GetBytes(String.Join(vbCrLf, Result) & vbCrLf)

            Device.uniTcpSend(BlueToothSocket, Data, CUInt(Data.Length))
        Catch ex As Exception
            ' False is returned only when an exception is thrown.
            Return False
        End Try
        Return True

    End Function
    <Runtime.CompilerServices.MethodImpl(Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    Private Sub ResetSocket()
        If PrinterMacAddress = "" Then
        Else
            If BlueToothSocket = System.IntPtr.Zero Then
                BlueToothSocket = Device.uniOpenBluetoothSocket(PrinterMacAddress, PrinterPassword)
            ElseIf BlueToothSocketLastReset + 60000 < Environment.TickCount Then
                Device.uniCloseSocket(BlueToothSocket)
                BlueToothSocket = Device.uniOpenBluetoothSocket(PrinterMacAddress, PrinterPassword)
            End If
            BlueToothSocketLastReset = Environment.TickCount
        End If

    End Sub
    Public Function GetAppPath() As String
        Return Path.GetDirectoryName(New Uri(System.Reflection.Assembly.GetExecutingAssembly.GetName.CodeBase).LocalPath)
    End Function
End Class
