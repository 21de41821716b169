Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports System.Windows.Forms

''' <summary>
''' Starts the main form as the program does, with the icons2.xml that FrmMain reads beside the
''' running .exe (under dotnet test, the test host's folder), and drags its tiles.
''' </summary>
Friend Module Program
    Friend ReadOnly IconListPath As String = Path.Combine(Application.StartupPath, "icons2.xml")

    Friend Function StartMainForm(ParamArray urls As String()) As FrmMain
        ' Spaces stand around each address, as FrmMain trims them.
        File.WriteAllText(IconListPath, "<smileys>" & String.Concat(urls.Select(Function(u) "<smile url="" " & u & " ""/>")) & "</smileys>")
        Dim app As Object = Activator.CreateInstance(GetType(FrmMain).Assembly.GetType("SmileyAppVB.My.MyApplication"))
        app.GetType().GetMethod("OnCreateMainForm", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(app, Nothing)
        Dim form As FrmMain = app.GetType().GetProperty("MainForm", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(app)
        ' Under Mono, Load runs while the window is being created, before the form records its
        ' thread, so a fast worker could see InvokeRequired false and add a tile from its own
        ' thread. Creating the window first keeps every tile on this thread.
        Dim handle As IntPtr = form.Handle
        form.Show()
        Dim status As ToolStripItem = CType(form.Controls("statusStrip1"), StatusStrip).Items("toolStripStatusLabel1")
        Dim deadline As Date = Date.Now.AddSeconds(30)
        Do Until status.Text.EndsWith("Graphics Loaded.") OrElse Date.Now > deadline
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
        Return form
    End Function

    ''' <summary>
    ''' Presses the left button on the tile with the pointer over it, and gives the text that the
    ''' drag offers to a drop target. Mono's DoDragDrop waits for a drop, so the drag is cancelled
    ''' once the text is seen, or after five seconds.
    ''' </summary>
    Friend Function DragTile(tile As Label) As String
        Dim text As String = Nothing
        Dim deadline As Date = Date.Now.AddSeconds(5)
        Dim seeText As DragEventHandler = Sub(sender, e) text = CStr(e.Data.GetData(DataFormats.Text))
        Dim cancel As QueryContinueDragEventHandler = Sub(sender, e)
                                                          If text IsNot Nothing OrElse Date.Now > deadline Then e.Action = DragAction.Cancel
                                                      End Sub
        AddHandler tile.DragEnter, seeText
        AddHandler tile.QueryContinueDrag, cancel
        Cursor.Position = tile.PointToScreen(New Drawing.Point(100, 100))
        GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(tile, {New MouseEventArgs(MouseButtons.Left, 1, 100, 100, 0)})
        RemoveHandler tile.DragEnter, seeText
        RemoveHandler tile.QueryContinueDrag, cancel
        Return text
    End Function
End Module
