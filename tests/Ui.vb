<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the program's windows for the tests. Showing Main runs the licence check, so Main is
''' shown only to test that check; the other tests begin behind it and raise Main's events directly.
''' </summary>
Public MustInherit Class FormsTest
    Implements IDisposable

    Friend ReadOnly Forms As Debt_Reducer.My.MyProject.MyForms = Debt_Reducer.My.MyProject.Forms
    Protected Shared ReadOnly Visa() As Object = {"Visa", "1000", 18, "100"}
    Protected Shared ReadOnly Car() As Object = {"Car", "5000", 6, "200"}

    Protected Shared Sub Raise(ByVal Target As Control, ByVal EventName As String)
        Target.GetType().GetMethod("On" & EventName, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Target, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' MsgBox is modal: runs Action, closes each message box it opens and returns their texts.
    ''' </summary>
    Protected Shared Function MessagesOf(ByVal Action As Action) As List(Of String)
        Dim texts As New List(Of String)
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick,
                Sub()
                    For Each box In Application.OpenForms.Cast(Of Form).Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
                        texts.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)))
                        box.Close()
                    Next
                End Sub
            timer.Start()
            Action()
        End Using
        Return texts
    End Function

    ''' <summary>
    ''' Enters debts in Main's grid as name, amount, APR and payment, and clicks Calculate.
    ''' </summary>
    Protected Sub Calculate(ByVal ParamArray Debts()() As Object)
        For Each d In Debts
            Forms.Main.DataSet.Tables("Debts").Rows.Add(d)
        Next
        Raise(Forms.Main.ButtonCalculate, "Click")
    End Sub

    Protected Shared Function Column(ByVal Table As DataTable, ByVal Name As String) As List(Of String)
        Return Table.Rows.Cast(Of DataRow).Select(Function(r) CStr(r(Name))).ToList()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Forms.Graphs = Nothing
        Forms.Savings = Nothing
        Forms.LicenseForm = Nothing
        Forms.PaymentSchedule = Nothing
        Forms.Main = Nothing
    End Sub
End Class
