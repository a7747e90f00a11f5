Imports System.Threading
Imports System.Reflection

''' <summary>
''' Runs all form work on one thread, as the program does, pumps its events, and answers the
''' message boxes and dialogs it opens (recording what they said).
''' </summary>
Friend Module Ui
    Private Worker As Thread
    Private ReadOnly Work As New System.Collections.Concurrent.BlockingCollection(Of Action)
    Private Closer As System.Windows.Forms.Timer
    ''' <summary>Texts of the message boxes, and names of other dialogs, closed so far.</summary>
    Public ReadOnly Messages As New List(Of String)
    ''' <summary>Answers for the next message boxes; OK when empty.</summary>
    Public ReadOnly Answers As New Queue(Of DialogResult)
    ''' <summary>The file the next open or save dialog picks; Nothing cancels it.</summary>
    Public FileAnswer As String
    ''' <summary>When set, handles the program's own dialogs instead of closing them.</summary>
    Public DialogHandler As Action(Of Form)
    Private ReadOnly Handled As New HashSet(Of Form)

    Public Function Forms() As AMSuite.My.MyProject.MyForms
        Return AMSuite.My.MyProject.Forms
    End Function

    Public Function Dir() As String
        Return AMSuite.My.MyProject.Application.Info.DirectoryPath
    End Function

    Public Sub Run(ByVal Body As Action)
        SyncLock Work
            If Worker Is Nothing Then
                Worker = New Thread(AddressOf Serve)
                Worker.SetApartmentState(ApartmentState.STA)
                Worker.IsBackground = True
                Worker.Start()
                ' Forms left for the finalizer crash Mono's teardown, so they are disposed here.
                AddHandler AppDomain.CurrentDomain.DomainUnload, Sub() Run(AddressOf DisposeForms)
            End If
        End SyncLock
        Dim Failure As Exception = Nothing
        Dim Finished As New ManualResetEvent(False)
        Work.Add(Sub()
                     Try
                         Body()
                     Catch ex As Exception
                         Failure = ex
                     End Try
                     Finished.Set()
                 End Sub)
        Finished.WaitOne()
        If Failure IsNot Nothing Then Throw New Exception(Failure.Message, Failure)
    End Sub

    Private Sub Serve()
        Closer = New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler Closer.Tick, AddressOf CloseDialogs
        Closer.Start()
        For Each Item In Work.GetConsumingEnumerable()
            Item()
        Next
    End Sub

    Private Sub CloseDialogs(ByVal sender As Object, ByVal e As EventArgs)
        For Each F As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not F.Modal OrElse Handled.Contains(F) Then Continue For
            Dim Owner = F.GetType().GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance)
            If Owner IsNot Nothing AndAlso TypeOf Owner.GetValue(F) Is FileDialog Then
                Dim Dialog = Owner.GetValue(F)
                Messages.Add(F.Text)
                If FileAnswer Is Nothing Then
                    F.DialogResult = DialogResult.Cancel
                Else
                    CType(GetType(FileDialog).GetField("fileNameComboBox", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Dialog), ComboBox).Text = FileAnswer
                    CType(GetType(FileDialog).GetField("openSaveButton", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Dialog), Button).PerformClick()
                    FileAnswer = Nothing
                End If
                Continue For
            End If
            Dim Field = F.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            If Field Is Nothing AndAlso DialogHandler IsNot Nothing Then
                ' Run outside this tick, so that message boxes the handler opens are answered too.
                Handled.Add(F)
                Dim Handler = DialogHandler
                F.BeginInvoke(Sub()
                                  Handler(F)
                                  Handled.Remove(F)
                              End Sub)
                Continue For
            End If
            Messages.Add(If(Field Is Nothing, F.Name, CStr(Field.GetValue(F))))
            F.DialogResult = If(Answers.Count > 0, Answers.Dequeue(), DialogResult.OK)
        Next
    End Sub

    ''' <summary>Pumps events until the condition holds; fails after the timeout.</summary>
    Public Sub WaitFor(ByVal Condition As Func(Of Boolean), Optional ByVal Seconds As Integer = 20)
        Dim Deadline = DateTime.Now.AddSeconds(Seconds)
        Do Until Condition()
            If DateTime.Now > Deadline Then Throw New TimeoutException("The program did not get there in time.")
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
    End Sub

    ''' <summary>Disposes every form, open or hidden.</summary>
    Private Sub DisposeForms()
        For Each F As Form In Application.OpenForms.Cast(Of Form).ToList()
            F.Dispose()
        Next
        For Each Field In GetType(AMSuite.My.MyProject.MyForms).GetFields().Where(Function(I) GetType(Form).IsAssignableFrom(I.FieldType))
            Dim F = CType(Field.GetValue(Forms), Form)
            If F IsNot Nothing Then F.Dispose()
        Next
    End Sub

    ''' <summary>Closes every form and starts the program as on its first run.</summary>
    Public Sub StartFresh()
        DisposeForms()
        For Each Name In {"ams.dat", "thelists.dat", "buttons.dbf"}
            File.Delete(DataPath(Name))
        Next
        Messages.Clear()
        Answers.Clear()
        DialogHandler = Nothing
        Forms.frmTitle.Show()
        ' A first start shows the tip of the day; it is closed before the test goes on.
        WaitFor(Function() Messages.Contains("frmTipOfTheDay"))
    End Sub

    Public Sub ClickActivity(ByVal Name As String)
        Forms.frmTitle.Controls.OfType(Of Button).First(Function(B) B.Text = Name).PerformClick()
        Application.DoEvents()
    End Sub

    Public Function DataPath(ByVal Name As String) As String
        Return Path.Combine(Dir(), "data", Name)
    End Function

    ''' <summary>Starts the program afresh and goes through the activity to its chosen words.</summary>
    Public Sub StartActivity(ByVal Activity As String, ByVal ListName As String, Optional ByVal Count As Integer = 0)
        StartFresh()
        ClickActivity(Activity)
        ChooseListAndWords(ListName, Count)
    End Sub

    ''' <summary>From the activity screen on: picks the list.</summary>
    Public Sub ChooseList(ByVal ListName As String)
        Forms.frmActivityInfo.Button1.PerformClick()
        With Forms.frmChooseList
            .lstTheLists.SelectedIndex = .lstTheLists.FindString(ListName)
            .Button1.PerformClick()
        End With
    End Sub

    ''' <summary>Marks the first Count words of the list and presses Next.</summary>
    Public Sub MarkWords(ByVal Count As Integer)
        For I = 0 To Count - 1
            Forms.frmChooseWords.lstWords.SetItemChecked(I, True)
        Next
        Forms.frmChooseWords.Button1.PerformClick()
    End Sub

    ''' <summary>From the activity screen on: picks the list and all its words, or its first Count.</summary>
    Public Sub ChooseListAndWords(ByVal ListName As String, Optional ByVal Count As Integer = 0)
        ChooseList(ListName)
        If Count = 0 Then Forms.frmChooseWords.Button3.PerformClick()
        MarkWords(Count)
    End Sub

    ''' <summary>Continues from the headings screen and waits for the finished worksheet.</summary>
    Public Function MakeSheet(Optional ByVal Directions As String = "Do your best.") As frmWorksheetForm
        Forms.frmFormatHeadings.txtDirections.Text = Directions
        Forms.frmFormatHeadings.Button1.PerformClick()
        WaitFor(Function() Application.OpenForms.OfType(Of frmPleaseWait).Count = 0 AndAlso Application.OpenForms.OfType(Of frmWorksheetForm).Any(Function(W) W.Visible))
        Return Application.OpenForms.OfType(Of frmWorksheetForm).First()
    End Function
End Module
