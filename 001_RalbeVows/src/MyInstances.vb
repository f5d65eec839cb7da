''' <summary>
''' The My objects under the name some callers use.
''' </summary>
Friend Module MyInstances
    Friend Function GetComputer() As Microsoft.VisualBasic.Devices.Computer
        Return My.Computer
    End Function
End Module
