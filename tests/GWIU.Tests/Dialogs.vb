' The forms share one message loop and the program's global state, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs a step of the program that may open modal dialogs. A timer on the same thread sees each
''' dialog open, keeps its caption and text, and closes it, or hands it to OnOpen, which must
''' close it itself; a dialog that OnOpen leaves open is closed and noted as "not closed".
''' </summary>
Friend Module Dialogs
    Function CloseDialogs(ByVal Action As Action, Optional ByVal OnOpen As Action(Of Form) = Nothing) As List(Of String)
        Dim Seen As New List(Of String)
        Dim Handled As New List(Of Form)
        Dim Tick As New Timer With {.Interval = 100}
        AddHandler Tick.Tick,
            Sub()
                For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                    If Not f.Modal OrElse Not f.Visible Then Continue For
                    If Handled.Contains(f) Then
                        Seen.Add("not closed")
                        f.Close()
                    Else
                        Handled.Add(f)
                        Seen.Add(TextOf(f))
                        If OnOpen Is Nothing Then f.Close() Else OnOpen(f)
                    End If
                Next
            End Sub
        Tick.Start()
        Try
            Action()
        Finally
            Tick.Dispose()
        End Try
        Return Seen
    End Function

    ' A message box draws its message itself, so its text is read from the form's string fields.
    Private Function TextOf(ByVal f As Form) As String
        Dim strText As String = f.Text
        For Each fld In f.GetType().GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
            If fld.FieldType Is GetType(String) Then strText &= " | " & CStr(fld.GetValue(f))
        Next
        Return strText
    End Function

    ''' <summary>
    ''' The main window as the program builds it (its first instance), shown so that its Load runs.
    ''' What an earlier test left open is closed first.
    ''' </summary>
    Function ShowMainForm() As frmgwiu
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
        Dim frm As frmgwiu = frmgwiu.DefInstance
        frm.Show()
        Return frm
    End Function

    Function NewFolder() As String
        Dim strDir As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(strDir)
        Return strDir
    End Function
End Module
