Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives frmOrganiza through its own controls. Each test starts from an empty data file in the tests'
''' folder, since the test host's StartupPath is the SDK's. MsgBox is answered by a timer that presses a
''' button of Mono's message box.
''' </summary>
Public Class FormTests
    Implements IDisposable

    ''' <summary>
    ''' The form under test, reassigned when a test closes it and starts another, so every helper
    ''' acts on the current window.
    ''' </summary>
    Private form As frmOrganiza
    ''' <summary>
    ''' Texts of the message boxes the timer has answered since Answer last cleared it, in the order
    ''' the boxes appeared.
    ''' </summary>
    Private ReadOnly said As New List(Of String)
    ''' <summary>
    ''' A modal message box runs its own message loop, which still dispatches these ticks, so the
    ''' timer can close a box while the MsgBox call waits.
    ''' </summary>
    Private ReadOnly answerer As New Timer With {.Interval = 20}
    ''' <summary>
    ''' Text of the button to press. Boxes that lack it get OK, and Answer sets it back to OK after
    ''' each action.
    ''' </summary>
    Private button As String = "OK"

    Public Sub New()
        ' Deleting the file makes each test begin with no contacts. Open then creates the file
        ' afresh from the schema file beside it.
        Dim data As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Organizador.mdb")
        File.Delete(data)
        ' Swaps the shared connection for one of the same type on this path. The connection reads
        ' only Data Source from the string.
        con = Activator.CreateInstance(con.GetType(), "Data Source=" + data)
        AddHandler answerer.Tick, AddressOf AnswerMessageBoxes
        ' The timer runs before the form is made, so any box raised while it loads is answered
        ' too.
        answerer.Start()
        form = Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        answerer.Stop()
        ' The array copy is needed because closing a form changes OpenForms. It closes the About
        ' window and any box left over, so nothing carries into the next test.
        For Each open As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            open.Close()
        Next
    End Sub

    Private Shared Function Start() As frmOrganiza
        Dim started As New frmOrganiza
        started.Show()
        ' Lets the shown form's pending events run, so its load work, such as filling cb1, is done
        ' before a test reads it.
        Application.DoEvents()
        Return started
    End Function

    ''' <summary>
    ''' Presses the chosen button (or OK) of every message box that is open, and keeps its text.
    ''' </summary>
    Private Sub AnswerMessageBoxes(ByVal sender As Object, ByVal e As EventArgs)
        For Each box As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            If box.GetType().Name = "MessageBoxForm" AndAlso box.Visible Then
                ' The box's text sits only in a private field, so it is read by reflection.
                said.Add(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
                ' With button set to Yes on a Yes/No box, Yes is pressed. On a box with only OK,
                ' OK is pressed.
                box.Controls.OfType(Of Button)().First(Function(b) b.Text = button OrElse b.Text = "OK").PerformClick()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Runs the action, answering its message boxes with the button named pressed, and returns their texts.
    ''' </summary>
    Private Function Answer(ByVal pressed As String, ByVal action As Action) As String()
        said.Clear()
        button = pressed
        action()
        ' Later boxes, such as those from Save inside a helper, are then answered with OK.
        button = "OK"
        Return said.ToArray()
    End Function

    Private Sub Pick(ByVal name As String)
        ' Loading a contact must raise no message box.
        Assert.Empty(Answer("OK", Sub() form.cb1.SelectedItem = name))
    End Sub

    Private Function Save() As String()
        Return Answer("OK", AddressOf form.btn2.PerformClick)
    End Function

    Private Function Names() As String()
        Return form.cb1.Items.Cast(Of String)().ToArray()
    End Function

    ''' <summary>
    ''' Requires that saving the new contact reports only success.
    ''' </summary>
    Private Sub Add(ByVal name As String, Optional ByVal picture As String = Nothing)
        form.nbtn1.PerformClick()
        form.tb1.Text = name
        If picture IsNot Nothing Then
            Choose(picture)
        End If
        Assert.Equal({"dados salvos com sucesso"}, Save())
    End Sub

    Private Sub Choose(ByVal picture As String)
        form.op1.FileName = picture
        ' Runs the dialog's accept path without showing it, so the form's handler sees FileName as
        ' the chosen file.
        GetType(FileDialog).GetMethod("OnFileOk", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form.op1, {New ComponentModel.CancelEventArgs()})
    End Sub

    Private Shared Function Picture() As String
        ' The same file is overwritten on each call. Its 40 by 30 size is checked again after the
        ' round trip.
        Dim file As String = Path.Combine(Path.GetTempPath(), "foto.gif")
        Using bmp As New Bitmap(40, 30)
            bmp.Save(file, Imaging.ImageFormat.Gif)
        End Using
        Return file
    End Function

    <Fact>
    Public Sub StartListsTheStoredNamesInViewMode()
        Add("Ana")
        Add("Bruno")
        form.Close()
        ' A new form fills its list from the stored data, not from the items this session added.
        form = Start()

        Assert.Equal({"Ana", "Bruno"}, Names())
        Assert.True(form.tb1.ReadOnly)
        Assert.False(form.btn2.Visible Or form.btn3.Visible Or form.bt1.Visible Or form.btn4.Visible)
        Assert.False(form.mbtn.Enabled Or form.dbtn.Enabled)
    End Sub

    <Fact>
    Public Sub PickingANameShowsTheContact()
        form.nbtn1.PerformClick()
        form.tb1.Text = "Ana"
        form.tb5.Text = "ana@x.org"
        Save()
        ' As a load that failed before its Close leaves it.
        con.Open()

        ' The connection is left open beforehand, and picking must still load the contact with no
        ' message box.
        Pick("Ana")

        Assert.Equal("ana@x.org", form.tb5.Text)
        Assert.Equal("Ana", form.tb8.Text)
        Assert.Equal("Organizador : Ana", form.ts1.Text)
        Assert.Null(form.pb1.Image)
        Assert.True(form.mbtn.Enabled And form.dbtn.Enabled)
    End Sub

    <Fact>
    Public Sub NewContactIsSavedWithPlaceholdersAndAnEmptyNameIsRefused()
        form.nrec.PerformClick()
        Assert.False(form.tb1.ReadOnly)
        ' An empty name is refused and nothing reaches the list.
        Assert.Equal({"nome invalido"}, Save())
        Assert.Empty(Names())

        form.tb1.Text = "Ana"
        Assert.Equal({"dados salvos com sucesso"}, Save())
        Pick("Ana")

        Assert.Equal({"Ana"}, Names())
        ' Fields left empty are stored as ----.
        Assert.Equal("----", form.tb2.Text)
    End Sub

    <Fact>
    Public Sub ModifyAfterANewContactUpdatesItUnderItsNewName()
        Add("Ana")
        Pick("Ana")
        form.mbtn.PerformClick()
        form.tb1.Text = "Ana Costa"
        Assert.Equal({"Registro atualizado com sucesso"}, Save())
        Assert.Equal({"Ana Costa"}, Names())

        Pick("Ana Costa")
        form.mrec.PerformClick()
        form.tb1.Text = ""
        ' The menu's path words its refusal differently from the new-contact path.
        Assert.Equal({"Nome Inválido"}, Save())
    End Sub

    <Fact>
    Public Sub CancelDropsTheEditAndReturnsToViewMode()
        form.nbtn1.PerformClick()
        form.tb1.Text = "Ana"
        form.btn3.PerformClick()

        Assert.Equal("", form.tb1.Text)
        Assert.True(form.tb1.ReadOnly)
        Assert.False(form.btn2.Visible)
        Assert.Empty(Names())
    End Sub

    <Fact>
    Public Sub DeleteAsksOnTheToolbarAndNotOnTheMenu()
        Add("Ana")
        Add("Bruno")
        Pick("Ana")
        ' Answered No, the toolbar delete keeps both names.
        Assert.Equal({"Deseja excluir o registro ? "}, Answer("No", AddressOf form.dbtn.PerformClick))
        Assert.Equal({"Ana", "Bruno"}, Names())

        Assert.Equal({"Deseja excluir o registro ? ", "Registro excluído com sucesso"}, Answer("Yes", AddressOf form.dbtn.PerformClick))
        Assert.Equal({"Bruno"}, Names())

        Pick("Bruno")
        ' The menu's delete asks nothing and reports success at once.
        Assert.Equal({"Registro excluido com sucesso"}, Answer("OK", AddressOf form.drec.PerformClick))
        Assert.Empty(Names())
    End Sub

    <Fact>
    Public Sub ChosenPhotoIsSavedAndShownAgain()
        Add("Ana", Picture())
        Pick("Ana")

        Assert.Equal(New Size(40, 30), form.pb1.Image.Size)
    End Sub

    <Fact>
    Public Sub RemovedPhotoIsSavedAsNone()
        Add("Ana", Picture())
        Pick("Ana")
        form.mbtn.PerformClick()
        ' Removes the photo, so saving stores none.
        form.btn4.PerformClick()
        Save()
        Pick("Ana")

        Assert.Null(form.pb1.Image)

        form.nbtn1.PerformClick()
        Choose(Picture())
        ' A photo chosen for a new contact that is then cancelled must not pass to the next new
        ' contact.
        form.btn3.PerformClick()
        Add("Bia")
        Pick("Bia")

        Assert.Null(form.pb1.Image)
    End Sub

    <Fact>
    Public Sub ExitAnsweredNoKeepsTheProgramOpen()
        Assert.Equal({"Deseja encerrar o programa ? "}, Answer("No", AddressOf form.xbtn.PerformClick))
        ' Answered No, the exit question leaves the form open.
        Assert.True(form.Visible)
    End Sub

    <Fact>
    Public Sub AboutOpensBesideTheMainWindow()
        form.MyOrganizerToolStripMenuItem.PerformClick()

        Assert.True(Application.OpenForms.OfType(Of mo)().Single().Visible)
        ' The About window opens while the main one stays visible.
        Assert.True(form.Visible)
    End Sub
End Class
