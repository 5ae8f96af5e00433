Imports System.Reflection
Imports WindowsApplication1.My

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test derives from HerdTest: it starts from fresh settings (an unregistered program inside
''' its trial) with UserDir pointing at a new temporary folder, runs from a program folder of its
''' own (so the trial's files start fresh too), and answers the program's message boxes and input
''' boxes as a user would, recording what they said.
''' </summary>
Public MustInherit Class HerdTest
    Implements IDisposable

    Private ReadOnly root As String = Path.Combine(Path.GetTempPath(), "herdbooks-test-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly startDir As String = Directory.GetCurrentDirectory()
    Protected ReadOnly UserDir As String = Path.Combine(root, "Documents")
    ''' <summary>Texts of the message boxes the program showed, in order.</summary>
    Protected ReadOnly Messages As New List(Of String)
    ''' <summary>Answers for the next message boxes; when empty, the first button (OK or Yes).</summary>
    Protected ReadOnly Answers As New Queue(Of DialogResult)
    ''' <summary>Texts typed into the next input boxes; when empty, the box's own default.</summary>
    Protected ReadOnly Inputs As New Queue(Of String)
    ''' <summary>Called for any other modal dialog (file, folder, print preview); closes it when unset.</summary>
    Protected OnDialog As Action(Of Form)
    Private ReadOnly answerer As New Timer With {.Interval = 30}
    Private ReadOnly seen As New HashSet(Of Form)

    Protected Sub New()
        MySettings.Default.Reset()
        Directory.CreateDirectory(UserDir)
        Directory.SetCurrentDirectory(Directory.CreateDirectory(Path.Combine(root, "Program", "bin", "net48")).FullName)
        MySettings.Default.UserDir = UserDir
        MySettings.Default.Save()
        AddHandler answerer.Tick, AddressOf Answer
        answerer.Start()
    End Sub

    Private Sub Answer(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not f.Modal OrElse seen.Contains(f) OrElse Not f.Visible Then Continue For
            seen.Add(f)
            If f.GetType().Name = "MessageBoxForm" Then
                Messages.Add(CStr(Field(f, "msgbox_text")))
                Dim buttons = CType(Field(f, "msgbox_buttons"), MessageBoxButtons)
                If Answers.Count > 0 Then
                    f.DialogResult = Answers.Dequeue()
                ElseIf buttons = MessageBoxButtons.YesNo OrElse buttons = MessageBoxButtons.YesNoCancel Then
                    f.DialogResult = DialogResult.Yes
                Else
                    f.DialogResult = DialogResult.OK
                End If
            ElseIf f.GetType() Is GetType(Form) AndAlso Descendants(f).OfType(Of TextBox)().Any() Then
                ' Microsoft.VisualBasic's InputBox: a plain form with a text box, OK and Cancel.
                Dim box = Descendants(f).OfType(Of TextBox)().First()
                If Inputs.Count > 0 Then box.Text = Inputs.Dequeue()
                Descendants(f).OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick()
            ElseIf OnDialog IsNot Nothing Then
                OnDialog(f)
            Else
                f.DialogResult = DialogResult.Cancel
            End If
        Next
    End Sub

    ''' <summary>
    ''' Makes the herd files in UserDir as a user does: Tools > Create or Find your Herd opens Dir,
    ''' Search picks the folder, the herd size is kept and the files are formed. Returns the herd
    ''' folder, UserDir/Herdbook.
    ''' </summary>
    Protected Function MakeHerd() As String
        Dim d = MyProject.Forms.Dir
        d.Show()
        Application.DoEvents()
        Dim before = OnDialog
        OnDialog = Sub(f)
                       d.FolderBrowserDialog1.SelectedPath = UserDir
                       f.DialogResult = DialogResult.OK
                   End Sub
        Raise(d.searchbtn, "Click")
        OnDialog = before
        Answers.Enqueue(DialogResult.No)
        Raise(d.herdfilesbtn, "Click")
        d.Close()
        Return Path.Combine(UserDir, "Herdbook")
    End Function

    ''' <summary>Raises a control's or form's event as the user would, through its On... method.</summary>
    Public Shared Sub Raise(ByVal target As Object, ByVal eventName As String, Optional ByVal args As EventArgs = Nothing)
        Dim m = target.GetType().GetMethods(BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public) _
            .First(Function(x) x.Name = "On" & eventName AndAlso x.GetParameters().Length = 1)
        If args Is Nothing Then
            Dim t = m.GetParameters()(0).ParameterType
            If t Is GetType(MouseEventArgs) Then
                args = New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0)
            ElseIf t Is GetType(EventArgs) Then
                args = EventArgs.Empty
            Else
                args = CType(Activator.CreateInstance(t, True), EventArgs)
            End If
        End If
        m.Invoke(target, {args})
    End Sub

    ''' <summary>Calls a member that only the form itself calls (a routine its handlers use).</summary>
    Public Shared Function CallPrivate(ByVal target As Object, ByVal name As String, ByVal ParamArray args As Object()) As Object
        Return target.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(target, args)
    End Function

    ''' <summary>Reads a private field of the form (or of a message box).</summary>
    Public Shared Function Field(ByVal target As Object, ByVal name As String) As Object
        Dim t = target.GetType()
        Do While t IsNot Nothing
            Dim f = t.GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public)
            If f IsNot Nothing Then Return f.GetValue(target)
            t = t.BaseType
        Loop
        Throw New MissingFieldException(target.GetType().Name, name)
    End Function

    Public Shared Sub SetField(ByVal target As Object, ByVal name As String, ByVal value As Object)
        target.GetType().GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).SetValue(target, value)
    End Sub

    Public Shared Function Descendants(ByVal parent As Control) As IEnumerable(Of Control)
        Dim all As New List(Of Control)
        For Each c As Control In parent.Controls
            all.Add(c)
            all.AddRange(Descendants(c))
        Next
        Return all
    End Function

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        answerer.Stop()
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
        Microsoft.VisualBasic.FileSystem.FileClose()
        Directory.SetCurrentDirectory(startDir)
        Try
            Directory.Delete(root, True)
        Catch ex As IOException
        End Try
    End Sub

    ''' <summary>
    ''' Starts the program's main page (its Load reads the herd in UserDir) and returns it.
    ''' </summary>
    Protected Function OpenMainpage() As WindowsApplication1.Mainpage
        Dim main = MyProject.Forms.Mainpage
        main.Show()
        Application.DoEvents()
        Return main
    End Function

    ''' <summary>
    ''' Adds a cow to the herd through Mainpage as a user does: Add to Herd opens the new cow panel,
    ''' the name, metal tag and year born are typed, Add to Herd, then Done/Cancel.
    ''' </summary>
    Protected Sub AddCow(ByVal name As String, ByVal tag As String, ByVal yearBorn As Integer)
        Dim main = MyProject.Forms.Mainpage
        Raise(main.Addherdbtn, "Click")
        main.NCcownametxbx.Text = name
        main.NCmtagtbx.Text = tag
        main.Ncyrbrntxbx.Text = CStr(yearBorn)
        Raise(main.NCaddbtn, "Click")
        Raise(main.NCdonebtn, "Click")
    End Sub

    ''' <summary>
    ''' Shows a cow on the cow page as a user does: her name in the cow box, then the load button.
    ''' </summary>
    Protected Sub LoadCow(ByVal name As String)
        Dim main = MyProject.Forms.Mainpage
        main.CowIDtxbx.Text = name
        Raise(main.Getcowbtn, "Click")
    End Sub

    ''' <summary>
    ''' Records a calf for a cow as a user does: loads her, Enter New Calf, sets sex (Male, Female
    ''' or Bull), tag and day born on the calf page, then Save Changes.
    ''' </summary>
    Protected Sub AddCalf(ByVal cowName As String, ByVal tag As String, ByVal sex As String, ByVal born As Date)
        Dim main = MyProject.Forms.Mainpage
        LoadCow(cowName)
        Raise(main.Newcalfbtn, "Click")
        main.cfsextxbx.Text = sex
        main.cftagtxbx.Text = tag
        main.cfdatetxbx.Text = born.ToString("MMM") & "/" & born.Day
        main.cfyrtxbx.Text = CStr(born.Year)
        Raise(main.cfsavebtn, "Click")
    End Sub

    ''' <summary>
    ''' Closes the main page without its closing prompts and starts it again, as a restart does.
    ''' </summary>
    Protected Function RestartMainpage() As WindowsApplication1.Mainpage
        MyProject.Forms.Mainpage.Dispose()
        Return OpenMainpage()
    End Function

    ''' <summary>
    ''' Picks an item from a page's pick list as a user does: a click on the box opens the list,
    ''' then the item is chosen.
    ''' </summary>
    Protected Shared Sub PickFrom(ByVal box As Control, ByVal list As ListBox, ByVal item As String)
        Raise(box, "MouseClick")
        list.SelectedItem = list.Items.Cast(Of Object)().First(Function(i) CStr(i).Trim = item)
    End Sub

End Class
