Imports System.Management

Module CPUID

Public Function GetCPUID() As String

    'This Processor ID is ID of the processor.

    Dim objManage As ManagementObjectSearcher
    Dim objManageCollect As ManagementObjectCollection
    Dim obj As ManagementObject
    Dim FinalnMAC As String

    ' The query returns one object per processor.
    Dim objQuery As New SelectQuery("Win32_processor")
    objManage = New ManagementObjectSearcher(objQuery)
    objManageCollect = objManage.Get
    ' Each pass overwrites the result, so the last processor wins. With no results, Nothing is
    ' returned. A missing processorId makes ToString throw.
    For Each obj In objManageCollect
        FinalnMAC = obj("processorId").ToString
    Next obj

    Return FinalnMAC

End Function

'Function to retreive MotherboardID 
Public Function GetMotherBoardID() As String

    'This Motherboard ID is the serial number of the MotherBoard.

    Dim objManage As ManagementObjectSearcher
    Dim objManageCollect As ManagementObjectCollection
    Dim obj As ManagementObject
    Dim FinalnMAC As String

    Dim objQuery As New SelectQuery("Win32_BaseBoard")
    objManage = New ManagementObjectSearcher(objQuery)
    objManageCollect = objManage.Get
    ' The last board's serial is kept. A missing SerialNumber makes ToString throw.
    For Each obj In objManageCollect
        FinalnMAC = obj("SerialNumber").ToString
    Next obj

    Return FinalnMAC

End Function

End Module
