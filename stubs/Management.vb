' Stand-in for WMI (System.Management), which Mono leaves unimplemented. Win32_processor gives one
' object per processor in /proc/cpuinfo, with a processorId made from the fields that identify
' that processor's model; any other class gives no objects.
Namespace System.Management

    Public Class SelectQuery
        Friend ReadOnly ClassName As String

        Public Sub New(ByVal ClassName As String)
            Me.ClassName = ClassName
        End Sub
    End Class

    Public Class ManagementObject
        Private ReadOnly Name As String
        Private ReadOnly Value As Object

        Default Public ReadOnly Property Item(ByVal PropertyName As String) As Object
            Get
                Return If(String.Equals(PropertyName, Name, StringComparison.OrdinalIgnoreCase), Value, Nothing)
            End Get
        End Property

        Friend Sub New(ByVal Name As String, ByVal Value As Object)
            Me.Name = Name
            Me.Value = Value
        End Sub
    End Class

    Public Class ManagementObjectCollection
        Inherits List(Of ManagementObject)
    End Class

    Public Class ManagementObjectSearcher
        ' x86 names its model by family, model and stepping; Arm by implementer, variant, part and revision.
        Private Shared ReadOnly IdFields()() As String = {
            New String() {"cpu family", "model", "stepping"},
            New String() {"CPU implementer", "CPU variant", "CPU part", "CPU revision"}}

        Private ReadOnly Query As SelectQuery

        Public Sub New(ByVal Query As SelectQuery)
            Me.Query = Query
        End Sub

        Public Function [Get]() As ManagementObjectCollection
            Dim found As New ManagementObjectCollection
            If Not String.Equals(Query.ClassName, "Win32_processor", StringComparison.OrdinalIgnoreCase) Then Return found
            Dim text As String = IO.File.ReadAllText("/proc/cpuinfo").Replace(vbCr, "")
            For Each block In text.Split({vbLf & vbLf}, StringSplitOptions.RemoveEmptyEntries)
                Dim fields As New Dictionary(Of String, String)
                For Each line In block.Split(CChar(vbLf))
                    Dim colon As Integer = line.IndexOf(":"c)
                    If colon > 0 Then fields(line.Substring(0, colon).Trim()) = line.Substring(colon + 1).Trim()
                Next
                If Not fields.ContainsKey("processor") Then Continue For
                For Each names In IdFields
                    If names.All(AddressOf fields.ContainsKey) Then
                        found.Add(New ManagementObject("processorId", String.Concat(names.Select(Function(n) ToHex(fields(n))))))
                        Exit For
                    End If
                Next
            Next
            Return found
        End Function

        ' Each field gives four hex digits, whether /proc/cpuinfo writes it in decimal or as 0x hex.
        Private Shared Function ToHex(ByVal Field As String) As String
            Dim n As Long = If(Field.StartsWith("0x"), Convert.ToInt64(Field.Substring(2), 16), Long.Parse(Field))
            Return n.ToString("X4")
        End Function
    End Class

End Namespace
