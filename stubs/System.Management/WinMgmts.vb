' Stands in for Windows Management Instrumentation where there is none: GetObject("WinMgmts:")
' gives this machine's WmiService; any other path goes on to Visual Basic's own GetObject.
Namespace Global

    Public Module WinMgmts

        Public Function GetObject(ByVal PathName As String) As Object
            If String.Equals(PathName, "WinMgmts:", StringComparison.OrdinalIgnoreCase) Then
                Return New System.Management.WmiService()
            End If
            Return Microsoft.VisualBasic.Interaction.GetObject(PathName)
        End Function
    End Module
End Namespace
