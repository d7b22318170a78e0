Imports System.IO
Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts Form1 as My.Application does and writes small logs for the tests.
''' </summary>
Friend Module Program

    ''' <summary>
    ''' Points the settings at the log, with "Show All time chart" ticked, as a saved start does,
    ''' then creates and shows Form1.
    ''' </summary>
    Friend Function Start(log As String) As Form1
        Global.SummaryQSObyMode.My.MySettings.Default.Filename = log
        Global.SummaryQSObyMode.My.MySettings.Default.Filetitle = Path.GetFileName(log)
        Global.SummaryQSObyMode.My.MySettings.Default.AllTime = True
        Dim form As New Form1()
        form.Show()
        Return form
    End Function

    ''' <summary>
    ''' Writes a header and the records, each closed by EOR, to a new file and returns its path.
    ''' </summary>
    Friend Function WriteLog(ParamArray records As String()) As String
        Dim file As String = Path.GetTempFileName()
        IO.File.WriteAllText(file, "Test log <ADIF_VER:5>3.1.0" & vbCrLf & "<EOH>" & vbCrLf &
                             String.Join("", records.Select(Function(r) r & " <EOR>" & vbCrLf)))
        Return file
    End Function

    Friend Function DataFile(name As String) As String
        Return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data", name)
    End Function

    ''' <summary>
    ''' Raises a control's Click as a mouse click on it does.
    ''' </summary>
    Friend Sub ClickOn(control As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' The values of a grid's row, as text.
    ''' </summary>
    Friend Function RowOf(grid As DataGridView, index As Integer) As String()
        Return grid.Rows(index).Cells.Cast(Of DataGridViewCell).Select(Function(c) Convert.ToString(c.Value).Trim()).ToArray()
    End Function

End Module

''' <summary>
''' Answers every modal window that opens while it lives, from a WinForms Timer on the test's own
''' thread, so that no run waits for a person: message boxes with OK, the open dialog with Open
''' (or Cancel). It keeps the text of each message box, and the title of each dialog, it answers.
''' </summary>
Friend Class Modal
    Implements IDisposable

    Private WithEvents Timer As New Timer With {.Interval = 50}
    Private ReadOnly cancelDialog As Boolean
    Friend ReadOnly Answered As New List(Of String)

    Friend Sub New(Optional cancel As Boolean = False)
        cancelDialog = cancel
        Timer.Start()
    End Sub

    Private Sub Answer(sender As Object, e As EventArgs) Handles Timer.Tick
        For Each window As Form In Application.OpenForms.Cast(Of Form).Where(Function(f) f.Modal).ToList()
            ' Mono's message box keeps its text in this field; it has no control that shows it.
            Dim text As FieldInfo = window.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            Answered.Add(If(text Is Nothing, window.Text, CStr(text.GetValue(window))))
            If text IsNot Nothing Then
                window.DialogResult = DialogResult.OK
            ElseIf cancelDialog Then
                window.CancelButton.PerformClick()
            Else
                window.AcceptButton.PerformClick()
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Timer.Dispose()
    End Sub
End Class
