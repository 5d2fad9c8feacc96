Imports System.Reflection

' Windows Forms wants one thread at a time: the tests run one after another.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Answers the modal windows (message boxes and dialogs) that a step of a test opens, as a
''' user would, from a timer that runs inside the modal loop.
''' </summary>
Friend Module UI

    ''' <summary>
    ''' Runs action. Each modal window it opens is handed to answer (True when it was dealt
    ''' with); any other window is closed with reply as its result. Returns the caption and text of each window closed so.
    ''' </summary>
    Public Function Answering(ByVal action As Action, Optional ByVal reply As DialogResult = DialogResult.OK,
                              Optional ByVal answer As Func(Of Form, Boolean) = Nothing) As List(Of String)
        Dim messages As New List(Of String)
        Dim seen As New HashSet(Of Form)
        For Each f As Form In Application.OpenForms
            seen.Add(f)
        Next
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If seen.Contains(f) OrElse Not f.Visible OrElse Not f.Modal Then Continue For
                                   seen.Add(f)
                                   Try
                                       If answer IsNot Nothing AndAlso answer(f) Then Continue For
                                   Catch ex As Exception
                                       messages.Add(ex.ToString())
                                   End Try
                                   messages.Add(f.Text & ": " & MessageText(f))
                                   f.DialogResult = reply
                               Next
                           End Sub
        t.Start()
        Try
            action()
        Finally
            t.Stop()
            t.Dispose()
        End Try
        Return messages
    End Function

    Private Function MessageText(ByVal f As Form) As String
        Dim fi As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        If fi Is Nothing Then Return ""
        Return CStr(fi.GetValue(f))
    End Function

    ''' <summary>
    ''' The program's main window (the default instance, as the program starts it), shown, with
    ''' the working directory where the program's files are.
    ''' </summary>
    Public Function MainWindow() As frmMain
        IO.Directory.SetCurrentDirectory(AppDomain.CurrentDomain.BaseDirectory)
        Dim f As frmMain = MetaDoc.My.MyProject.Forms.frmMain
        If Not f.Visible Then f.Show()
        Return f
    End Function

    ''' <summary>
    ''' A new, empty record (a question to save the old one answered No), with the tab whose tree
    ''' key is sTab shown, so that its buttons can be pressed.
    ''' </summary>
    Public Function NewRecordOn(ByVal sTab As String) As frmMain
        Dim f = MainWindow()
        Answering(Sub() f.tool_New.PerformClick(), DialogResult.No)
        ShowTab(f, sTab)
        Return f
    End Function

    ''' <summary>Shows the tab whose tree key is sTab, as a click on its tree node does.</summary>
    Public Sub ShowTab(ByVal f As frmMain, ByVal sTab As String)
        f.form_Treeview.SelectedNode = f.form_Treeview.Nodes.Find(sTab, True)(0)
    End Sub

    ''' <summary>
    ''' For an answer whose steps open further modal windows: runs them from the message queue
    ''' once the answering timer's tick has returned (Mono does not tick it again inside its own
    ''' Tick), so the timer answers those too. Returns True, the window being dealt with.
    ''' </summary>
    Public Function Later(ByVal w As Form, ByVal steps As Action) As Boolean
        w.BeginInvoke(steps)
        Return True
    End Function

    ''' <summary>Presses OK, answering the one message box it shows, and returns its text.</summary>
    Public Function RefusedWith(ByVal btnOK As Button) As String
        Dim shown = Answering(Sub() btnOK.PerformClick())
        Assert.Single(shown)
        Return shown(0)
    End Function

    ''' <summary>
    ''' Answers a file dialog as a user does: types the path into its file name box and presses
    ''' its Open or Save button.
    ''' </summary>
    Public Function ChooseFile(ByVal w As Form, ByVal sPath As String) As Boolean
        If Not w.GetType().FullName.EndsWith("CommonDialog+DialogForm") Then Return False
        Dim all = Descendants(w)
        all.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = sPath
        Dim btnGo = all.OfType(Of Button).First(Function(b) b.Text.Contains("Open") Or b.Text.Contains("Save"))
        w.BeginInvoke(New MethodInvoker(AddressOf btnGo.PerformClick))
        Return True
    End Function

    Private Function Descendants(ByVal c As Control) As List(Of Control)
        Dim result As New List(Of Control)
        For Each child As Control In c.Controls
            result.Add(child)
            result.AddRange(Descendants(child))
        Next
        Return result
    End Function

    ''' <summary>Answers each date dialog with the next of the given dates.</summary>
    Public Function Dates(ParamArray sDates() As String) As Func(Of Form, Boolean)
        Dim i As Integer = 0
        Return Function(w)
                   Dim dlg = TryCast(w, frmTimePeriod)
                   If dlg Is Nothing Then Return False
                   dlg.txtDate.Text = sDates(i)
                   i += 1
                   dlg.btnOK.PerformClick()
                   Return True
               End Function
    End Function

    ''' <summary>Calls a Private routine of obj by name.</summary>
    Public Function CallPrivate(ByVal obj As Object, ByVal name As String, ByVal ParamArray args() As Object) As Object
        Dim t As Type = If(TypeOf obj Is Type, CType(obj, Type), obj.GetType())
        Dim m As MethodInfo = t.GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.Static)
        Return m.Invoke(If(TypeOf obj Is Type, Nothing, obj), args)
    End Function

End Module
