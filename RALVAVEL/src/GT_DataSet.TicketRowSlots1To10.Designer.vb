Option Strict Off
Option Explicit On

Partial Public Class GT_DataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class GT_TicketRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DiscountAmount() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.DiscountAmountColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'DiscountAmount' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.DiscountAmountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TicketType() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.TicketTypeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'TicketType' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.TicketTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CancelCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.CancelCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'CancelCode' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.CancelCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S1_StartTime() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.S1_StartTimeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'S1_StartTime' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.S1_StartTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S1_StampTime() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.S1_StampTimeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'S1_StampTime' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.S1_StampTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S1_EmpID() As String
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.S1_EmpIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'S1_EmpID' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.S1_EmpIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S1_Sum() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.S1_SumColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'S1_Sum' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.S1_SumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S2_StartTime() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.S2_StartTimeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'S2_StartTime' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.S2_StartTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S2_StampTime() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.S2_StampTimeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'S2_StampTime' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.S2_StampTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S2_EmpID() As String
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.S2_EmpIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'S2_EmpID' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.S2_EmpIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S2_Sum() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.S2_SumColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'S2_Sum' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.S2_SumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S3_StartTime() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.S3_StartTimeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'S3_StartTime' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.S3_StartTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S3_StampTime() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.S3_StampTimeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'S3_StampTime' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.S3_StampTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S3_EmpID() As String
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.S3_EmpIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'S3_EmpID' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.S3_EmpIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S3_Sum() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.S3_SumColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'S3_Sum' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.S3_SumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S4_StartTime() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.S4_StartTimeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'S4_StartTime' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.S4_StartTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S4_StampTime() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.S4_StampTimeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'S4_StampTime' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.S4_StampTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S4_EmpID() As String
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.S4_EmpIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'S4_EmpID' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.S4_EmpIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S4_Sum() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.S4_SumColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'S4_Sum' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.S4_SumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S5_StartTime() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.S5_StartTimeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'S5_StartTime' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.S5_StartTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S5_StampTime() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.S5_StampTimeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'S5_StampTime' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.S5_StampTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S5_EmpID() As String
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.S5_EmpIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'S5_EmpID' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.S5_EmpIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S5_Sum() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.S5_SumColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'S5_Sum' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.S5_SumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S6_StartTime() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.S6_StartTimeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'S6_StartTime' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.S6_StartTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S6_StampTime() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.S6_StampTimeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'S6_StampTime' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.S6_StampTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S6_EmpID() As String
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.S6_EmpIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'S6_EmpID' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.S6_EmpIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S6_Sum() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.S6_SumColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'S6_Sum' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.S6_SumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S7_StartTime() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.S7_StartTimeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'S7_StartTime' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.S7_StartTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S7_StampTime() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.S7_StampTimeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'S7_StampTime' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.S7_StampTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S7_EmpID() As String
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.S7_EmpIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'S7_EmpID' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.S7_EmpIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S7_Sum() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.S7_SumColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'S7_Sum' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.S7_SumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S8_StartTime() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.S8_StartTimeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'S8_StartTime' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.S8_StartTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S8_StampTime() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.S8_StampTimeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'S8_StampTime' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.S8_StampTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S8_EmpID() As String
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.S8_EmpIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'S8_EmpID' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.S8_EmpIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S8_Sum() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.S8_SumColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'S8_Sum' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.S8_SumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S9_StartTime() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.S9_StartTimeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'S9_StartTime' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.S9_StartTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S9_StampTime() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.S9_StampTimeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'S9_StampTime' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.S9_StampTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S9_EmpID() As String
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.S9_EmpIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'S9_EmpID' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.S9_EmpIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S9_Sum() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.S9_SumColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'S9_Sum' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.S9_SumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S10_StartTime() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.S10_StartTimeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'S10_StartTime' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.S10_StartTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S10_StampTime() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.S10_StampTimeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'S10_StampTime' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.S10_StampTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S10_EmpID() As String
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.S10_EmpIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'S10_EmpID' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.S10_EmpIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S10_Sum() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGT_Ticket.S10_SumColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'GT_Ticket' 中資料行 'S10_Sum' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableGT_Ticket.S10_SumColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
