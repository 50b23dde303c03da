''' <summary>
''' Holds process-wide shared values, reading total physical memory in bytes once when the class
''' initializes.
''' </summary>
Public Class GlobalVariables
    Public Shared NodeName As String
    Public Shared TotalPhysicalMemory As ULong = My.Computer.Info.TotalPhysicalMemory
End Class
