Imports System.Drawing
Imports System.IO
Imports System.Net
Imports System.Threading
Imports System.Windows.Forms
Imports System.Xml

Public Class FrmMain
    ''DelegateType
    Private Delegate Sub updateStatusDisplayHandler(ByVal statMessage As String, ByVal percentProgress As Integer)
    Private Delegate Sub addIconImageHandler(ByVal cntrl As Label)
    Private Sub FrmMain_Load(sender As Object, e As EventArgs) Handles Me.Load
        ''when the form load event of MainForm is reached fetching the icon list
        Dim iconList As List(Of String) = Me.getIconList
        Me.BackgroundWorker1.WorkerReportsProgress = True
        ''fetching the icons from web and showing them in FlowLayoutPanel
        Me.BackgroundWorker1.RunWorkerAsync(iconList)
    End Sub
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Me.loadIconsFromWeb(sender, e)
    End Sub
    Private Sub BackgroundWorker1_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
        Me.updateStatus("Loading Art... [ " & CStr(e.UserState) & " ]", e.ProgressPercentage)
    End Sub
    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Me.updateStatus(CStr(e.Result) & " Graphics Loaded.", 100)
    End Sub
    Private Function getIconList() As List(Of String)
        Dim lst As New List(Of String)
        ''checking if the file "icons2.xml" exists.
        If Not File.Exists(Application.StartupPath & "\icons2.xml") Then
            MessageBox.Show("The file 'icons2.xml' was not found. Please make sure that you have this file in the same folder as this .exe file." & Environment.NewLine & "The Smiley App will not be able to load smiley icons.", "icons.xml File Not Found.", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ' With an empty list the worker still runs, finds nothing to load and completes at
            ' once.
            Return lst
        End If
        ''creating an instance of XMLTextReader class.
        Dim reader As New XmlTextReader(Application.StartupPath & "\icons2.xml")
        ' Turning off the resolver stops the reader from fetching any external DTD or entity the
        ' file refers to.
        reader.XmlResolver = Nothing
        ''reading data from XML file.
        While reader.Read()
            ''if we reach the Element node <smile>
            If reader.NodeType = XmlNodeType.Element AndAlso reader.Name = "smile" Then
                ''getting the URL attribute of the smile element in XML.
                lst.Add(reader.GetAttribute("url").Trim())
            End If
        End While
        reader.Close()
        Return lst
    End Function
    Private Sub loadIconsFromWeb(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
        Dim urlList As List(Of String) = TryCast(e.Argument, List(Of String))
        ' With no URLs the loop body never runs, so this total is never used as a divisor.
        Dim total As Integer = urlList.Count
        Dim processed As Integer = 0
        Dim added As Integer = 0
        ''looping through each url in the URL list collection
        For Each iconUrl As String In urlList
            Try
                ''creating an instance of the lable class with icon image
                Dim clbl As New Label()
                clbl.Cursor = Cursors.SizeAll
                ' The URL kept in Tag is what a drag later inserts into the comment box.
                clbl.Tag = iconUrl
                clbl.AllowDrop = True
                clbl.AutoSize = False
                ' AutoSize is off so every icon takes the same 200 by 200 tile in the panel.
                clbl.Size = New System.Drawing.Size(200, 200)
                Dim downloadedImage As Image = Me.downloadIcon(iconUrl)
                ' The count goes up before the Nothing check, so failed downloads still move the
                ' bar and the last URL reports 100.
                processed = processed + 1
                ' For example, 3 of 8 processed gives 300 / 8 = 37.5, which CInt rounds to 38.
                BackgroundWorker1.ReportProgress(CInt((processed * 100) / total), added)

                ''in case any error occurs while downloading the image, we just continue to the next icon.
                If downloadedImage Is Nothing Then
                    Continue For
                End If

                ''assigning the downloaded image to the Image property of the label
                clbl.Image = downloadedImage
                clbl.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
                clbl.Image.Tag = iconUrl
                AddHandler clbl.MouseMove, AddressOf iconMouseMoveHandler
                AddHandler clbl.MouseLeave, AddressOf iconMouseLeaveHandler
                AddHandler clbl.MouseDown, AddressOf iconMouseDownHandler
                AddHandler clbl.DragDrop, AddressOf iconDragDropHandler
                AddHandler clbl.DragOver, AddressOf iconDragDropHandler
                AddHandler clbl.DragEnter, AddressOf iconDragDropHandler

                ''Addding the Label control with Icon Image to the FlowLayoutPanel
                ''but we need to use the 'invoke' mechanism to update the UI from BackgroundWorker thread
                If Me.InvokeRequired Then
                    Dim d As New addIconImageHandler(AddressOf Me.addIconImage)
                    ' BeginInvoke queues the add on the UI thread without making the worker wait
                    ' for it.
                    Me.flowLayoutPanel1.BeginInvoke(d, New Object() {clbl})
                Else
                    Me.addIconImage(clbl)
                End If

                added = added + 1
            Catch ex As Exception
                ''Do nothing. In case of any error while Downloading the images we just pass
                ''This should not break the complete icon-list download procedure
                ''The exceptions can just be discarded
            End Try

        Next

        e.Result = added
    End Sub
    Private Sub addIconImage(ByVal cntrl As Label)
        Me.flowLayoutPanel1.Controls.Add(cntrl)
    End Sub
    Private Sub iconMouseDownHandler(ByVal sender As Object, ByVal e As MouseEventArgs)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Dim lbl As Label = DirectCast(sender, System.Windows.Forms.Label)
            Dim dragFmt As String = String.Empty

            ' The "Song / PM's" choice inserts an HTML img tag, and the other choice inserts a
            ' forum img tag.
            If Me.radioButton1.Checked Then
                dragFmt = "<img src=""{0}"" />"
            Else
                dragFmt = "[img]{0}[/img]"
            End If
            ' The target gets plain text, and Copy leaves the icon in the panel.
            lbl.DoDragDrop(New DataObject(String.Format(dragFmt, lbl.Tag)), DragDropEffects.Copy)
        End If
    End Sub
    Private Sub iconMouseMoveHandler(ByVal sender As Object, ByVal e As MouseEventArgs)
        Dim clbl As Label = DirectCast(sender, System.Windows.Forms.Label)
        clbl.BackColor = Color.DarkGray
    End Sub
    Private Sub iconMouseLeaveHandler(ByVal sender As Object, ByVal e As EventArgs)
        Dim clbl As Label = DirectCast(sender, System.Windows.Forms.Label)
        clbl.BackColor = Color.White
    End Sub
    ''' <summary>
    ''' One handler serves DragDrop, DragOver and DragEnter, so dragging across other icons never
    ''' shows the no-drop cursor.
    ''' </summary>
    Private Sub iconDragDropHandler(ByVal sender As Object, ByVal e As DragEventArgs)
        e.Effect = DragDropEffects.Copy Or DragDropEffects.Move
    End Sub
    ''' <summary>
    ''' Same for the panel's empty space, wired up in the constructor.
    ''' </summary>
    Private Sub flowLayoutPanelDragOverHandler(sender As Object, e As DragEventArgs)
        e.Effect = DragDropEffects.Copy Or DragDropEffects.Move
    End Sub
    Private Sub flowLayoutPanelDragEnterHandler(sender As Object, e As DragEventArgs)
        e.Effect = DragDropEffects.Copy Or DragDropEffects.Move
    End Sub
    Private Function downloadIcon(ByVal url As String) As Image
        Dim downloadedimage As Image = Nothing
        ' Any download or decode failure returns Nothing, so the caller skips that icon.
        Try
            Dim client As New WebClient()
            ' DownloadData blocks until the whole file arrives, so this is only called from the
            ' background worker.
            downloadedimage = byteArrayToImage(client.DownloadData(url))
        Catch ex As Exception
            ''do nothing, just suppressing the exception
        End Try
        Return downloadedimage
    End Function
    Private Function byteArrayToImage(ByVal byteArrayIn As Byte()) As Image
        ' The stream is left open because Image.FromStream needs its stream for as long as the
        ' image is used.
        Dim ms As New MemoryStream(byteArrayIn)
        Return System.Drawing.Image.FromStream(ms)
    End Function
    Private Sub updateStatus(ByVal statMessage As String, ByVal percentProgress As Integer)
        If statMessage Is Nothing Then
            statMessage = "Loading Graphics..."
        End If
        ' Values are kept within 0 to 100, because the progress bar throws outside its range.
        If percentProgress > 100 Then
            percentProgress = 100
        End If
        If percentProgress < 0 Then
            percentProgress = 0
        End If

        If (Me.InvokeRequired) Then
            Dim d As New updateStatusDisplayHandler(AddressOf displayStatus)
            Me.BeginInvoke(d, New String() {statMessage, CStr(percentProgress)})
        Else
            Me.displayStatus(statMessage, percentProgress)
        End If
    End Sub
    Private Sub displayStatus(ByVal statMessage As String, ByVal percentProgress As Integer)
        ' Skips updates once the form's handle is gone, such as during closing.
        If Me.IsHandleCreated Then
            Me.toolStripStatusLabel1.Text = statMessage
            Me.toolStripProgressBar1.Value = percentProgress
            ' At 100 the bar is hidden, leaving only the status text.
            If percentProgress = 100 Then
                Me.toolStripProgressBar1.Visible = False
            End If
        End If
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        System.Diagnostics.Process.Start("www.smilegallery.example")
    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Form2.Show()
    End Sub
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        AddHandler flowLayoutPanel1.DragOver, AddressOf flowLayoutPanelDragOverHandler
        AddHandler flowLayoutPanel1.DragEnter, AddressOf flowLayoutPanelDragEnterHandler
    End Sub

End Class
