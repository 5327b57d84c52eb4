Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the program as LoadModule.Main does (shared state, fonts, version, web settings, main
''' window with its arguments) against the shipped DUMMY CIPS.xml, and answers the modal dialogs
''' it opens: each queued answer takes the next dialog; with none queued, a message box gets its
''' first button and any other dialog is cancelled. Message box texts are kept in Messages.
''' </summary>
Public Module Harness

    Public ReadOnly Messages As New List(Of String)
    Private ReadOnly Answers As New Queue(Of Action(Of Form))
    Private Ticker As Timer

    Public ReadOnly Property AppDir As String
        Get
            Return Path.GetDirectoryName(GetType(frmMDI).Assembly.Location)
        End Get
    End Property

    ''' <summary>
    ''' Starts the main window; without args it opens ProjectChoice, answered by choice. With cips
    ''' it is a first start: no CIPS is stored, and the program's question for one is answered
    ''' with that file.
    ''' </summary>
    Public Sub Start(Optional args() As String = Nothing, Optional choice As Action(Of Form) = Nothing, Optional cips As String = Nothing)
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB")
        Threading.Thread.CurrentThread.CurrentUICulture = New Globalization.CultureInfo("en-GB")
        Messages.Clear() : Answers.Clear()
        ORCalc.My.MySettings.Default.storedCIPstr = If(cips Is Nothing, Path.Combine(AppDir, "Databases", "DUMMY CIPS.xml"), "")
        SV = New SharedVar
        GV = New GUIVar
        SetFonts()
        SetVersionInfo()
        Outputs.PopulateWebConnectionSettings()
        Ticker = New Timer With {.Interval = 50}
        AddHandler Ticker.Tick, AddressOf AnswerDialogs
        Ticker.Start()
        If cips IsNot Nothing Then Answer(Reply(DialogResult.Yes)) : Answer(FileDialog(cips)) : Answer(Reply(DialogResult.OK))
        If choice IsNot Nothing Then Answer(choice)
        MDI = New frmMDI
        MDI.LoadArgs = If(args, New String() {})
        MDI.Show()
        Pump()
    End Sub

    ''' <summary>Closes the main window without the save prompt and clears the program state and settings.</summary>
    Public Sub [Stop]()
        Ticker.Stop()
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
            f.Dispose()
        Next
        ORCalc.My.MySettings.Default.Reset()
        MDI = Nothing
        ActiveFile = Nothing
        ORC_MDI_Pages.CurrentForm = Nothing
        DataLoaded = False
        ' libgdiplus can corrupt its heap when the finalizer thread deletes fonts while this thread
        ' makes new ones; so the test's garbage is finalized here, while this thread waits
        ' (tests/run makes the nursery big enough that no collection falls inside a test).
        GC.Collect()
        GC.WaitForPendingFinalizers()
        If AnswerFailure IsNot Nothing Then
            Dim failure = AnswerFailure
            AnswerFailure = Nothing
            Throw New InvalidOperationException("A dialog's answer failed: " & failure.Message, failure)
        End If
    End Sub

    Public Sub Pump()
        For i = 1 To 10
            Application.DoEvents()
        Next
    End Sub

    Public Sub Answer(a As Action(Of Form))
        Answers.Enqueue(a)
    End Sub

    ''' <summary>Answers ProjectChoice with list item n (0 Open, 1 DEC and AR, 2 DEC, 3 AR).</summary>
    Public Function Choose(n As Integer) As Action(Of Form)
        Return Sub(f)
                   Dim lv = DirectCast(Find(f, "ListView1"), ListView)
                   lv.Items(n).Selected = True
                   DirectCast(Find(f, "OK_Button"), Button).PerformClick()
               End Sub
    End Function

    ''' <summary>Answers an open or save dialog with this file.</summary>
    Public Function FileDialog(file As String) As Action(Of Form)
        Return Sub(f)
                   For Each c In All(f)
                       If c.GetType() Is GetType(ComboBox) AndAlso DirectCast(c, ComboBox).DropDownStyle = ComboBoxStyle.DropDown Then c.Text = file
                   Next
                   DirectCast(All(f).First(Function(c) TypeOf c Is Button AndAlso (c.Text = "Open" OrElse c.Text = "Save")), Button).PerformClick()
               End Sub
    End Function

    ''' <summary>Answers a message box (or any dialog) with this result.</summary>
    Public Function Reply(r As DialogResult) As Action(Of Form)
        Return Sub(f)
                   Note(f)
                   f.DialogResult = r
               End Sub
    End Function

    Public Function Find(parent As Control, name As String) As Control
        Return parent.Controls.Find(name, True).FirstOrDefault()
    End Function

    Public Function All(parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(All(c)))
    End Function

    ''' <summary>Raises KeyPress on the box as a typed key does; True when the box takes the key.</summary>
    Public Function Typed(box As Control, key As Char) As Boolean
        Dim e As New KeyPressEventArgs(key)
        GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, {e})
        Return Not e.Handled
    End Function

    Private Sub Note(f As Form)
        Dim fi = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        If fi IsNot Nothing Then Messages.Add(CStr(fi.GetValue(f)))
    End Sub

    Private ReadOnly Seen As New HashSet(Of Form)
    Private AnswerFailure As Exception

    Private Sub AnswerDialogs(sender As Object, e As EventArgs)
        Dim dlg = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Modal AndAlso f.Visible AndAlso Not Seen.Contains(f))
        If dlg Is Nothing Then Exit Sub
        ' An answer may open the next dialog itself; its tick answers that one, as Seen keeps
        ' each dialog to one answer.
        Seen.Add(dlg)
        If Answers.Count > 0 Then
            ' Mono stops a timer for good when its Tick throws, and no later dialog would be
            ' answered; so a failed answer cancels its dialog and Stop reports the failure.
            Try
                Answers.Dequeue()(dlg)
            Catch ex As Exception
                AnswerFailure = ex
                dlg.DialogResult = DialogResult.Cancel
            End Try
        ElseIf dlg.GetType().Name = "MessageBoxForm" Then
            Note(dlg)
            Dim b = dlg.GetType().GetField("msgbox_buttons", BindingFlags.NonPublic Or BindingFlags.Instance)
            Dim kind = If(b Is Nothing, MessageBoxButtons.OK, CType(b.GetValue(dlg), MessageBoxButtons))
            dlg.DialogResult = If(kind = MessageBoxButtons.YesNo OrElse kind = MessageBoxButtons.YesNoCancel, DialogResult.Yes, If(kind = MessageBoxButtons.RetryCancel, DialogResult.Retry, If(kind = MessageBoxButtons.AbortRetryIgnore, DialogResult.Abort, DialogResult.OK)))
        Else
            dlg.DialogResult = DialogResult.Cancel
        End If
    End Sub

End Module
