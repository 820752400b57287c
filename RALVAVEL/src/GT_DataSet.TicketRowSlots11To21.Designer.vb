Option Strict Off
Option Explicit On

Partial Public Class GT_DataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class GT_TicketRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S11_StartTime() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.S11_StartTimeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'S11_StartTime' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.S11_StartTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S11_StampTime() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.S11_StampTimeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'S11_StampTime' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.S11_StampTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S11_EmpID() As String
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.S11_EmpIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'S11_EmpID' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.S11_EmpIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S11_Sum() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.S11_SumColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'S11_Sum' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.S11_SumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S12_StartTime() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.S12_StartTimeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'S12_StartTime' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.S12_StartTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S12_StampTime() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.S12_StampTimeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'S12_StampTime' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.S12_StampTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S12_EmpID() As String
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.S12_EmpIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'S12_EmpID' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.S12_EmpIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S12_Sum() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.S12_SumColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'S12_Sum' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.S12_SumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S13_StartTime() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.S13_StartTimeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'S13_StartTime' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.S13_StartTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S13_StampTime() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.S13_StampTimeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'S13_StampTime' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.S13_StampTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S13_EmpID() As String
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.S13_EmpIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'S13_EmpID' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.S13_EmpIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S13_Sum() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.S13_SumColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'S13_Sum' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.S13_SumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S14_StartTime() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.S14_StartTimeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'S14_StartTime' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.S14_StartTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S14_StampTime() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.S14_StampTimeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'S14_StampTime' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.S14_StampTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S14_EmpID() As String
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.S14_EmpIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'S14_EmpID' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.S14_EmpIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S14_Sum() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.S14_SumColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'S14_Sum' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.S14_SumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S15_StartTime() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.S15_StartTimeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'S15_StartTime' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.S15_StartTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S15_StampTime() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.S15_StampTimeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'S15_StampTime' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.S15_StampTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S15_EmpID() As String
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.S15_EmpIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'S15_EmpID' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.S15_EmpIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S15_Sum() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.S15_SumColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'S15_Sum' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.S15_SumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S16_StartTime() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.S16_StartTimeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'S16_StartTime' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.S16_StartTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S16_StampTime() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.S16_StampTimeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'S16_StampTime' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.S16_StampTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S16_EmpID() As String
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.S16_EmpIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'S16_EmpID' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.S16_EmpIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S16_Sum() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.S16_SumColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'S16_Sum' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.S16_SumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S17_StartTime() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.S17_StartTimeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'S17_StartTime' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.S17_StartTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S17_StampTime() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.S17_StampTimeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'S17_StampTime' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.S17_StampTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S17_EmpID() As String
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.S17_EmpIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'S17_EmpID' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.S17_EmpIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S17_Sum() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.S17_SumColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'S17_Sum' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.S17_SumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S18_StartTime() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.S18_StartTimeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'S18_StartTime' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.S18_StartTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S18_StampTime() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.S18_StampTimeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'S18_StampTime' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.S18_StampTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S18_EmpID() As String
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.S18_EmpIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'S18_EmpID' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.S18_EmpIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S18_Sum() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.S18_SumColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'S18_Sum' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.S18_SumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S19_StartTime() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.S19_StartTimeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'S19_StartTime' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.S19_StartTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S19_StampTime() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.S19_StampTimeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'S19_StampTime' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.S19_StampTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S19_EmpID() As String
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.S19_EmpIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'S19_EmpID' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.S19_EmpIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S19_Sum() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.S19_SumColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'S19_Sum' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.S19_SumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S20_StartTime() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.S20_StartTimeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'S20_StartTime' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.S20_StartTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S20_StampTime() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.S20_StampTimeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'S20_StampTime' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.S20_StampTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S20_EmpID() As String
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.S20_EmpIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'S20_EmpID' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.S20_EmpIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S20_Sum() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.S20_SumColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'S20_Sum' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.S20_SumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S21_StartTime() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.S21_StartTimeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'S21_StartTime' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.S21_StartTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WebserviceUploaded() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.WebserviceUploadedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'WebserviceUploaded' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.WebserviceUploadedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsParkingDateNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.ParkingDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetParkingDateNull()
            Me(Me.tableGT_Ticket.ParkingDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPaymentDueDateNull() As Boolean
            Return Me.IsNull(Me.tableGT_Ticket.PaymentDueDateColumn)
        End Function
        
    End Class
    
End Class
