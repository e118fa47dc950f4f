Imports System.Reflection

' The tests share one working folder laid out as the build lays out the exe's, and run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public MustInherit Class WorkFolder
    Protected Shared ReadOnly Work As String = Path.Combine(Path.GetTempPath(), "mFolderHider.Tests")
    Protected Shared ReadOnly Locked As String = Path.Combine(Work, "HDIR/Includes/data/Locked.txt")
    Protected Shared ReadOnly PFile As String = Path.Combine(Work, "HDIR/Includes/usr/reload/bkp.txt")

    Sub New()
        Directory.CreateDirectory(Path.GetDirectoryName(Locked))
        Directory.CreateDirectory(Path.GetDirectoryName(PFile))
        File.Delete(Locked)
        File.Delete(PFile)
        Environment.CurrentDirectory = Work
    End Sub

    Protected Shared Function NewFolder(name As String) As String
        Return Directory.CreateDirectory(Path.Combine(Work, name)).FullName
    End Function

    ' Starts Form1 as the program does and waits until its Shown handler has filled the grid.
    Protected Shared Function Open() As Form1
        Dim guard As New Answers
        Dim form As New Form1
        form.Show()
        While form.grdShowHidden.Columns.Count < 2 AndAlso Not guard.TimedOut
            Application.DoEvents()
        End While
        guard.Finish()
        Return form
    End Function

    Protected Shared Function Rows(form As Form1) As String()
        Return form.grdShowHidden.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Format("{0}|{1}", r.Cells(0).Value, r.Cells(1).Value)).ToArray()
    End Function

    ' Clicks a row's "Select to Unhide" box through the grid's own mouse handling.
    Protected Shared Sub ClickBox(form As Form1, row As Integer)
        Dim grid = form.grdShowHidden
        Dim box = grid.GetCellDisplayRectangle(1, row, False)
        Dim args As New MouseEventArgs(MouseButtons.Left, 1, box.X + box.Width \ 2, box.Y + box.Height \ 2, 0)
        For Each handler In {"OnMouseDown", "OnMouseUp", "OnMouseClick"}
            GetType(DataGridView).GetMethod(handler, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(grid, {args})
        Next
        Application.DoEvents()
    End Sub
End Class

' Answers the modal forms that a test opens: each step waits for an open form of the given type name and acts
' on it. A form still open after twenty seconds is closed, so a missing step fails the test instead of hanging it.
Public Class Answers
    Private ReadOnly Steps As New Queue(Of KeyValuePair(Of String, Action(Of Form)))
    Private WithEvents Clock As New Timer With {.Interval = 100}
    Private ReadOnly Deadline As Date = Date.Now.AddSeconds(20)
    Public TimedOut As Boolean

    Sub New()
        Clock.Start()
    End Sub

    Function Answer(typeName As String, act As Action(Of Form)) As Answers
        Steps.Enqueue(New KeyValuePair(Of String, Action(Of Form))(typeName, act))
        Return Me
    End Function

    ' Stops answering; True when every step ran.
    Function Finish() As Boolean
        Clock.Stop()
        Return Steps.Count = 0 AndAlso Not TimedOut
    End Function

    Private Sub Clock_Tick(sender As Object, e As EventArgs) Handles Clock.Tick
        Dim open = Application.OpenForms.Cast(Of Form).Where(Function(f) f.Visible).ToArray()
        Dim found = open.LastOrDefault(Function(f) Steps.Count > 0 AndAlso f.GetType().Name = Steps.Peek().Key)
        If found IsNot Nothing Then
            found.BeginInvoke(Steps.Dequeue().Value, found)
        ElseIf Date.Now > Deadline Then
            TimedOut = True
            Clock.Stop()
            For Each f In open.Where(Function(o) Not TypeOf o Is Form1)
                f.Close()
            Next
        End If
    End Sub

    Shared Function Click(button As String) As Action(Of Form)
        Return Sub(f) Press(f, button)
    End Function

    ' Types the text into the form's text box, then clicks the button.
    Shared Function Enter(text As String, button As String) As Action(Of Form)
        Return Sub(f)
                   f.Controls.OfType(Of TextBox).First().Text = text
                   Press(f, button)
               End Sub
    End Function

    Shared Sub Press(form As Control, text As String)
        For Each c As Control In form.Controls
            If TypeOf c Is Button AndAlso c.Text = text Then
                CType(c, Button).PerformClick()
                Return
            End If
            Press(c, text)
        Next
    End Sub
End Class
