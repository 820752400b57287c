' Both functions inspect the assembly that defines Integer and report whether its full name ends
' with a fixed hex suffix. Each function checks a different suffix, so both can return False but
' never both True.
Namespace EvviRia
Public Class DesignerUtil
    Public Shared Function IsDesignTime() As Boolean
        Dim coreAssembly As Reflection.Assembly = GetType(Integer).Assembly

        If Not coreAssembly Is Nothing Then
            ' Upper-casing the full name makes the match case-insensitive. Only the end of
            ' FullName is compared, so the rest of the name has no effect.
            If coreAssembly.FullName.ToUpper.EndsWith("B77A5C561934E089") Then
                Return True
            End If
        End If

        Return False
    End Function

    Public Shared Function IsRunTime() As Boolean
        Dim coreAssembly As Reflection.Assembly = GetType(Integer).Assembly

        If Not coreAssembly Is Nothing Then
            ' This repeats the check in IsDesignTime with a different suffix.
            If coreAssembly.FullName.ToUpper.EndsWith("969DB8053D3322AC") Then
                Return True
            End If
        End If

        Return False
    End Function
End Class
End Namespace
