Imports System.Reflection

' Forms, fonts and dialogs under Mono are not safe to drive from two threads at once.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Module Helpers

    ''' <summary>Closes, with the given answer, each box or dialog that a click opens, and returns their titles.</summary>
    Public Function Answering(answer As DialogResult, click As Action) As List(Of String)
        Dim titles As New List(Of String)
        Using timer As New Timer() With {.Interval = 200}
            AddHandler timer.Tick, Sub()
                                       For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                                           titles.Add(box.Text)
                                           box.DialogResult = answer
                                       Next
                                   End Sub
            timer.Start()
            click()
        End Using
        Return titles
    End Function

    ''' <summary>Runs a click that must open no box; one that opens all the same is closed, and fails the test.</summary>
    Public Sub WithoutBoxes(click As Action)
        Assert.Empty(Answering(DialogResult.Cancel, click))
    End Sub

    ''' <summary>Sets a private field of the form, as a folder dialog of the form would.</summary>
    Public Sub SetField(frm As frmMain, name As String, value As Object)
        GetType(frmMain).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(frm, value)
    End Sub

    ''' <summary>A new folder under a new temporary one, holding the named files.</summary>
    Public Function NewFolder(name As String, ParamArray files As String()) As String
        Dim folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName(), name)
        Directory.CreateDirectory(folder)
        For Each f In files
            File.WriteAllText(Path.Combine(folder, f), f)
        Next
        Return folder
    End Function

End Module
