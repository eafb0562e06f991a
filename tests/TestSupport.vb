Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs every test body on one long-lived STA thread, so the forms, the shared dialogs and their
''' message loops always live on the same thread, and answers the modal dialogs a job opens.
''' </summary>
Friend Module TestSupport
    Private ReadOnly work As New BlockingCollection(Of Action)
    Private ReadOnly uiThread As Thread = StartUiThread()
    Private ReadOnly folders As New List(Of String)
    Private answers As New Queue(Of String)
    Private ticker As Windows.Forms.Timer
    Private settling As Form
    Private settlingSince As DateTime
    Public MessageBoxes As Integer

    Private Function StartUiThread() As Thread
        Dim t As New Thread(Sub()
                                For Each job In work.GetConsumingEnumerable()
                                    job()
                                Next
                            End Sub)
        t.IsBackground = True
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        Return t
    End Function

    Public Sub OnUiThread(ByVal body As Action)
        Dim failure As Exception = Nothing
        ' Mono can run AppGlobals' type initializer (it creates dialogs, and so opens the display) as
        ' the method that names it is entered: naming it only in an inner Sub keeps a failure inside the Try.
        Dim quiet As Action = Sub() AppGlobals.IsMapLoaded = False
        Using done As New ManualResetEventSlim()
            work.Add(Sub()
                         Try
                             quiet()
                             body()
                         Catch ex As Exception
                             failure = ex
                         Finally
                             If ticker IsNot Nothing Then ticker.Stop()
                             For Each f In Application.OpenForms.Cast(Of Form).ToList()
                                 f.Dispose()
                             Next
                             For Each folder In folders
                                 IO.Directory.Delete(folder, True)
                             Next
                             folders.Clear()
                             done.Set()
                         End Try
                     End Sub)
            ' A test whose message loop never returns fails here instead of holding up the run.
            If Not done.Wait(TimeSpan.FromMinutes(2)) Then Throw New TimeoutException("the UI thread did not finish the test")
        End Using
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>
    ''' Answers the next file or folder dialogs in order: a path is typed into the file name box
    ''' (folder dialogs keep the path set on them) and accepted; Nothing cancels. Message boxes
    ''' are accepted and counted. Mono's file view makes thumbnails of a folder's images on its own
    ''' thread, and a dialog closed while it does so never returns; so the first file dialog opens
    ''' in an empty folder, not in the last one used (LastFolder in ~/.mono/mwf_config), and a file
    ''' or folder dialog is answered once it has been shown for half a second.
    ''' </summary>
    Public Sub Answer(ByVal ParamArray paths() As String)
        answers = New Queue(Of String)(paths)
        MessageBoxes = 0
        settling = Nothing
        GetType(Form).Assembly.GetType("System.Windows.Forms.MWFConfig")?.GetMethod("SetValue").Invoke(Nothing, New Object() {"FileDialog", "LastFolder", NewFolder()})
        If ticker Is Nothing Then
            ticker = New Windows.Forms.Timer With {.Interval = 30}
            AddHandler ticker.Tick, AddressOf AnswerOpenDialog
        End If
        ticker.Start()
    End Sub

    Private Sub AnswerOpenDialog(ByVal sender As Object, ByVal e As EventArgs)
        For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal AndAlso x.Visible).ToList()
            If f.GetType().Name = "MessageBoxForm" Then
                MessageBoxes += 1
                f.AcceptButton.PerformClick()
            ElseIf f IsNot settling Then
                settling = f
                settlingSince = DateTime.Now
            ElseIf DateTime.Now - settlingSince < TimeSpan.FromSeconds(0.5) Then
                Continue For
            ElseIf answers.Count = 0 OrElse answers.Peek() Is Nothing Then
                If answers.Count > 0 Then answers.Dequeue()
                settling = Nothing
                f.CancelButton.PerformClick()
            Else
                Dim name = f.Controls.OfType(Of ComboBox).FirstOrDefault(Function(c) c.DropDownStyle <> ComboBoxStyle.DropDownList)
                If name IsNot Nothing Then name.Text = answers.Peek()
                answers.Dequeue()
                settling = Nothing
                f.AcceptButton.PerformClick()
            End If
        Next
    End Sub

    ''' <summary>Runs the message loop until the condition holds or ten seconds pass.</summary>
    Public Sub WaitFor(ByVal condition As Func(Of Boolean))
        Dim until = DateTime.Now.AddSeconds(10)
        While Not condition() AndAlso DateTime.Now < until
            Application.DoEvents()
            Thread.Sleep(10)
        End While
        Assert.True(condition(), "timed out")
    End Sub

    ''' <summary>Raises a control's protected On... event method, so its Handles clauses run.</summary>
    Public Sub Raise(ByVal target As Object, ByVal onEvent As String, ByVal args As EventArgs)
        target.GetType().GetMethod(onEvent, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public, Nothing, New Type() {args.GetType()}, Nothing).Invoke(target, New Object() {args})
    End Sub

    ''' <summary>A fresh folder under the system's temp folder, removed after the test.</summary>
    Public Function NewFolder() As String
        Dim folder = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "mapconv-" & Guid.NewGuid().ToString("N"))).FullName
        folders.Add(folder)
        Return folder
    End Function

    ''' <summary>
    ''' Shows the main window with its program folder in a fresh temp folder, and creates a map
    ''' of the given size through the new map window, as File, New map does.
    ''' </summary>
    Public Function NewMap(ByVal sizeX As Integer, ByVal sizeY As Integer) As MapConvForm
        Dim root = NewFolder()
        MapPaths.MainPath = root
        MapPaths.LVLDir = root & "\export\"
        MapPaths.ToolDir = root & "\tools\"
        MapPaths.Map_SavePos = root & "\maps\"
        Dim main = MapConv.My.MyProject.Forms.MapConvForm
        main.Show()
        main.GetToolStripMenuItem18.PerformClick()
        Dim dialog = MapConv.My.MyProject.Forms.NewMapForm
        dialog.MapSizeX.Text = sizeX.ToString()
        dialog.MapSizeY.Text = sizeY.ToString()
        dialog.MapNameBox.Text = "Test Map"
        dialog.GenerateButton.PerformClick()
        Return main
    End Function
End Module
