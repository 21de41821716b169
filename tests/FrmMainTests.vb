Imports System.IO
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' Each test gets a fresh instance and temp folder; Dispose closes all open forms and deletes both
''' the icons2.xml that StartMainForm wrote and the folder.
''' </summary>
Public Class FrmMainTests
    Implements IDisposable

    ''' <summary>
    ''' A random name keeps pictures from different test instances apart.
    ''' </summary>
    Private ReadOnly folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Copied to a list first, since disposing a form takes it out of Application.OpenForms
        ' during the loop.
        For Each form As Form In Application.OpenForms.Cast(Of Form).ToList()
            form.Dispose()
        Next
        File.Delete(IconListPath)
        Directory.Delete(folder, True)
    End Sub

    ''' <summary>Gives a file:// address in this test's folder, with a small picture there unless missing.</summary>
    Private Function PictureUrl(name As String, Optional missing As Boolean = False) As String
        If Not missing Then
            Using picture As New Drawing.Bitmap(4, 4)
                picture.Save(Path.Combine(folder, name))
            End Using
        End If
        ' Returned even when nothing was saved, so FrmMain gets an address whose download fails.
        Return New Uri(Path.Combine(folder, name)).AbsoluteUri
    End Function

    <Fact>
    Public Sub MainFormOpensWithItsTitle()
        Dim form As FrmMain = StartMainForm()
        Assert.True(form.Visible)
        Assert.Equal("Smile Gallery Graphics v.2", form.Text)
    End Sub

    <Fact>
    Public Sub LoadsATileForEachPictureThatDownloads()
        ' The middle address has no file behind it, so two tiles are expected, in list order.
        Dim urls As String() = {PictureUrl("a.png"), PictureUrl("missing.png", missing:=True), PictureUrl("b.png")}
        Dim form As FrmMain = StartMainForm(urls)

        Dim tiles As Control.ControlCollection = form.Controls("flowLayoutPanel1").Controls
        ' Each tile keeps its source address in Tag.
        Assert.Equal({urls(0), urls(2)}, tiles.Cast(Of Label).Select(Function(tile) CStr(tile.Tag)))
        Dim status As StatusStrip = form.Controls("statusStrip1")
        ' Only loaded pictures are counted, 2 of 3, and the progress bar hides once loading ends.
        Assert.Equal("2 Graphics Loaded.", status.Items("toolStripStatusLabel1").Text)
        Assert.False(status.Items("toolStripProgressBar1").Visible)
    End Sub

    <Fact>
    Public Sub DraggedTileGivesTheChosenTag()
        Dim url As String = PictureUrl("a.png")
        Dim form As FrmMain = StartMainForm(url)
        Dim tile As Label = form.Controls("flowLayoutPanel1").Controls(0)

        CType(form.Controls("radioButton1"), RadioButton).PerformClick()
        ' radioButton1 gives an HTML img tag, radioButton2 a BBCode one.
        Assert.Equal("<img src=""" & url & """ />", DragTile(tile))
        CType(form.Controls("radioButton2"), RadioButton).PerformClick()
        Assert.Equal("[img]" & url & "[/img]", DragTile(tile))
    End Sub

    <Fact>
    Public Sub NeedHelpOpensTheHelpWindow()
        Dim form As FrmMain = StartMainForm()
        CType(form.Controls("Button2"), Button).PerformClick()
        ' Single throws unless exactly one Form2 is open.
        Assert.True(Application.OpenForms.OfType(Of Form2)().Single().Visible)
    End Sub

    <Fact>
    Public Sub VisitSmileGalleryHandsTheAddressOn()
        Dim form As FrmMain = StartMainForm()
        ' Only checks that the click throws nothing.
        Assert.Null(Record.Exception(Sub() CType(form.Controls("Button1"), Button).PerformClick()))
    End Sub
End Class
