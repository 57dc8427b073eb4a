<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Shows a program's Form1 on the board stand-in over a temporary folder that EDU05_BOARD
''' names, and clicks its buttons as a user does.
''' </summary>
Public MustInherit Class BoardFormTest(Of TForm As {Form, New})
    Implements IDisposable

    Protected ReadOnly board As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Protected ReadOnly form As New TForm()

    Protected Sub New()
        Directory.CreateDirectory(board)
        Environment.SetEnvironmentVariable("EDU05_BOARD", board)
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
        Directory.Delete(board, True)
    End Sub

    Protected Sub Click(ByVal name As String)
        CType(form.Controls(name), Button).PerformClick()
    End Sub

    Protected Function BoardFile(ByVal name As String) As String
        Return File.ReadAllText(Path.Combine(board, name)).Trim()
    End Function
End Class
