' Manages a contact list kept in the Contatos table through the OleDb connection con. The combo
' cb1 lists every name; picking one loads that row's fields and photo, and the buttons insert,
' update or delete rows. The form switches between a browse state set by limpaFormulario and an
' edit state set by formRefresh. The flag mno chooses INSERT (1) or UPDATE (0) on save, and idno
' records whether a picture file was picked. Photos reach the imagem column through temp.dat in
' the startup folder, which is read back as raw bytes when saving.
Imports System.Data
Imports System.Data.OleDb
Imports System.IO
Public Class frmOrganiza

#Region "Codigo"

    ''' <summary>
    ''' Picture loaded from the last picked file; op1_FileOk disposes the previous one after the
    ''' photo box has switched to the new one.
    ''' </summary>
    Private img As Image

    ''' <summary>
    ''' Browse state: fields become read-only, the name combo is usable and the save, cancel, photo
    ''' and remove-photo buttons are hidden. Called after loading, saving, deleting and cancelling.
    ''' </summary>
    Public Sub limpaFormulario()
        tb1.ReadOnly = True
        tb2.ReadOnly = True
        tb3.ReadOnly = True
        tb4.ReadOnly = True
        tb5.ReadOnly = True
        tb6.ReadOnly = True
        cb1.Enabled = True
        bt1.Visible = False
        btn2.Visible = False
        btn3.Visible = False
        btn4.Visible = False
    End Sub
    ''' <summary>
    ''' Edit state, the reverse of limpaFormulario, but btn4 is left hidden; only mbtn and mrec show
    ''' it, so removing a photo is offered only when modifying.
    ''' </summary>
    Public Sub formRefresh()
        cb1.Enabled = False
        pb1.Show()
        cb1.Enabled = False
        tb1.ReadOnly = False
        tb2.ReadOnly = False
        tb3.ReadOnly = False
        tb4.ReadOnly = False
        tb5.ReadOnly = False
        tb6.ReadOnly = False
        bt1.Visible = True
        btn2.Visible = True
        btn3.Visible = True
    End Sub

    ''' <summary>
    ''' Must run before btn2_Click opens temp.dat. It fills empty fields with placeholders so every
    ''' column gets a value. When no file was picked (idno = 0), it writes the current picture, or
    ''' nothing when the photo box is empty, to temp.dat so the save always has a file to read.
    ''' </summary>
    Public Sub tempValue()
        If tb2.TextLength = 0 Then
            tb2.Text = "----"
        End If
        If tb3.TextLength = 0 Then
            tb3.Text = "0"
        End If
        If tb4.TextLength = 0 Then
            tb4.Text = "0"
        End If
        If tb5.TextLength = 0 Then
            tb5.Text = "---"
        End If
        If tb6.TextLength = 0 Then
            tb6.Text = "00/00/0000"
        End If
        ' idno = 1 means op1_FileOk has already written the picked image to temp.dat as JPEG, so
        ' the file is left as it is.
        If (idno = 0) Then
            If pb1.Image Is Nothing Then
                File.WriteAllBytes(Application.StartupPath + "\temp.dat", New Byte() {})
            Else
                pb1.Image.Save(Application.StartupPath + "\temp.dat")
            End If
        End If
    End Sub

    ''' <summary>
    ''' The designer sets InitialImage to Nothing, so this leaves the photo box empty. idno = 0 drops a
    ''' picked file along with it.
    ''' </summary>
    Public Sub limpaCampos()
        tb1.Clear()
        tb2.Clear()
        tb3.Clear()
        tb4.Clear()
        tb5.Clear()
        tb6.Clear()

        pb1.Image = pb1.InitialImage
        idno = 0
    End Sub

    ''' <summary>
    ''' Adds every row's nome to cb1 without clearing it first, so callers that reload call
    ''' cb1.Items.Clear() beforehand or names would be listed twice.
    ''' </summary>
    Public Sub carregaDados()
        Dim data As New DataSet
        Dim dt As New DataTable
        Dim sda As New OleDbDataAdapter("select * from Contatos", con)
        Dim row As DataRow

        sda.Fill(data, "Contatos")

        dt = data.Tables(0)

        For Each row In dt.Rows
            cb1.Items.Add(row("nome"))
        Next

        ' Ends in the browse state, so any reload also resets the buttons.
        limpaFormulario()

    End Sub
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim ret As Integer

        ret = MsgBox("Deseja encerrar o programa ? ", MsgBoxStyle.YesNo)
        If ret = MsgBoxResult.Yes Then
            Application.Exit()
        End If

    End Sub

    ''' <summary>
    ''' Wired both to the exit menu item and to xbtn; the program quits only on a Yes answer.
    ''' </summary>
    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click, xbtn.Click
        Dim ret As Integer

        ret = MsgBox("Deseja encerrar o programa ? ", MsgBoxStyle.YesNo)
        If ret = MsgBoxResult.Yes Then
            Application.Exit()
        End If


    End Sub

    ''' <summary>
    ''' Closes con first if it is open, because Open on an already open connection throws. Modify
    ''' and delete stay disabled until a contact is selected.
    ''' </summary>
    Private Sub f1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            idno = 0

            If (con.State = ConnectionState.Open) Then
                con.Close()
            End If

            con.Open()

            carregaDados()

            pb1.Image = pb1.InitialImage

            mrec.Enabled = False
            mbtn.Enabled = False
            drec.Enabled = False
            dbtn.Enabled = False

            con.Close()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cb1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb1.SelectedIndexChanged
        ts1.Text = "Organizador : " + cb1.SelectedItem

        Try

            limpaFormulario()

            If con.State = ConnectionState.Open Then
                con.Close()
            End If

            con.Open()

            ' OleDb ignores parameter names and binds each ? by position, so only the order of Add
            ' calls matters.
            Dim cmd As New OleDbCommand("select * from Contatos WHERE nome = ?", con)
            cmd.Parameters.AddWithValue("@nome", Convert.ToString(cb1.SelectedItem))

            Dim dr As OleDbDataReader
            Dim photo() As Byte

            dr = cmd.ExecuteReader()

            ' Moves to the first matching row; every field below is read from it.
            dr.Read()

            tb1.Text = dr("nome")
            tb2.Text = dr("endereco")
            tb3.Text = dr("fone")
            tb4.Text = dr("celular")
            tb5.Text = dr("email")
            tb6.Text = dr("nascimento")
            photo = dr("imagem")

            ' A stored photo of zero bytes (from tempValue with an empty box) shows as no image
            ' instead of being passed to Image.FromStream.
            Dim ms As New MemoryStream(photo)

            If photo.Length = 0 Then
                pb1.Image = pb1.InitialImage
            Else
                pb1.Image = Image.FromStream(ms)
            End If

            ' tb8 keeps the name as it was loaded. btn2 uses it as the UPDATE key, so a renamed
            ' contact still finds its old row.
            tb8.Text = dr("nome")

            pb1.Show()

            cmd.Cancel()
            con.Close()

            ' Modify and delete become available only after a row has loaded without error.
            mrec.Enabled = True
            drec.Enabled = True
            mbtn.Enabled = True
            dbtn.Enabled = True

        Catch ex As Exception
            con.Close()
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' New-record mode: clears the fields and sets mno = 1 so btn2 runs an INSERT. nrec_Click does
    ''' the same steps.
    ''' </summary>
    Private Sub nbtn1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nbtn1.Click
        formRefresh()
        limpaCampos()

        pb1.Image = pb1.InitialImage

        mrec.Enabled = False
        drec.Enabled = False
        mbtn.Enabled = False
        dbtn.Enabled = False

        ts1.Text = "Organizador :"

        mno = 1
    End Sub

    Private Sub nrec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nrec.Click
        formRefresh()
        limpaCampos()

        pb1.Image = pb1.InitialImage

        mrec.Enabled = False
        drec.Enabled = False
        mbtn.Enabled = False
        dbtn.Enabled = False

        ts1.Text = "Organizador :"

        mno = 1
    End Sub

    ''' <summary>
    ''' Cancel: back to the browse state with empty fields and a hidden photo box. limpaCampos also
    ''' resets idno, so a picked file is not carried into the next save.
    ''' </summary>
    Private Sub btn3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn3.Click
        limpaFormulario()
        pb1.Hide()
        limpaCampos()

        nbtn1.Enabled = True
        nrec.Enabled = True
        mrec.Enabled = False
        mbtn.Enabled = False
    End Sub

    ''' <summary>
    ''' mno = 1 inserts a new row; any other value updates the row whose name is in tb8. Both
    ''' branches require a non-empty name in tb1.
    ''' </summary>
    Private Sub btn2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn2.Click

        Try
            If mno = 1 Then
                If tb1.TextLength > 0 Then
                    If (con.State = ConnectionState.Open) Then
                        con.Close()
                    End If

                    ' Must come before the FileStream below, because temp.dat exists only once
                    ' op1_FileOk or tempValue has written it.
                    tempValue()

                    Dim fs As New FileStream(Application.StartupPath + "\temp.dat", FileMode.Open)
                    ' VB array bounds are upper indexes, so a 2048-byte file gives photo(2047),
                    ' 2048 bytes. An empty file gives photo(-1), a zero-length array.
                    Dim photo(fs.Length - 1) As Byte
                    Dim SQL As String
                    Dim cmd As OleDbCommand
                    Dim param As OleDbParameter

                    fs.Read(photo, 0, photo.Length)
                    fs.Close()

                    ' The seven ? map in order to the six text parameters and then the photo
                    ' parameter added below.
                    SQL = "INSERT INTO Contatos(nome,endereco,fone,celular,email,nascimento,[imagem])" + "VALUES(?,?,?,?,?,?, ?)"
                    cmd = New OleDbCommand(SQL, con)
                    cmd.Parameters.AddWithValue("@nome", tb1.Text)
                    cmd.Parameters.AddWithValue("@endereco", tb2.Text)
                    cmd.Parameters.AddWithValue("@fone", tb3.Text)
                    cmd.Parameters.AddWithValue("@celular", tb4.Text)
                    cmd.Parameters.AddWithValue("@email", tb5.Text)
                    cmd.Parameters.AddWithValue("@nascimento", tb6.Text)
                    param = New OleDbParameter("@picture", OleDbType.LongVarBinary)
                    param.Value = photo
                    param.Size = photo.Length

                    cmd.Parameters.Add(param)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    MsgBox("dados salvos com sucesso")
                    ' temp.dat is removed after an insert so a later save rebuilds it from the
                    ' current picture.
                    File.Delete(Application.StartupPath + "\temp.dat")
                    idno = 0
                    cb1.Items.Clear()
                    carregaDados()
                    con.Close()
                    limpaFormulario()
                    limpaCampos()
                Else
                    MsgBox("nome invalido")
                End If

            Else
                If (con.State = ConnectionState.Open) Then
                    con.Close()
                End If

                If tb1.TextLength > 0 Then
                    tempValue()

                    Dim fs As New FileStream(Application.StartupPath + "\temp.dat", FileMode.Open)
                    Dim photo(fs.Length - 1) As Byte
                    Dim SQL As String
                    Dim cmd As OleDbCommand
                    Dim param As OleDbParameter

                    fs.Read(photo, 0, photo.Length)
                    fs.Close()

                    ' Eight positional values: the seven new column values in the order added
                    ' below, then tb8 for the WHERE name.
                    SQL = "UPDATE Contatos SET nome=?,endereco=?,fone=?,celular=?,email=?,nascimento=?,[imagem]=? WHERE  nome=?"
                    cmd = New OleDbCommand(SQL, con)
                    cmd.Parameters.AddWithValue("@nome", tb1.Text)
                    cmd.Parameters.AddWithValue("@endereco", tb2.Text)
                    cmd.Parameters.AddWithValue("@fone", tb3.Text)
                    cmd.Parameters.AddWithValue("@celular", tb4.Text)
                    cmd.Parameters.AddWithValue("@email", tb5.Text)
                    cmd.Parameters.AddWithValue("@nascimento", tb6.Text)
                    param = New OleDbParameter("@Imagem", OleDbType.LongVarBinary)
                    param.Value = photo
                    param.Size = photo.Length

                    cmd.Parameters.Add(param)
                    ' Added last so it binds to the final ?, the name the row was loaded with.
                    cmd.Parameters.AddWithValue("@nomeAnterior", tb8.Text)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    MsgBox("Registro atualizado com sucesso")
                    idno = 0
                    cb1.Items.Clear()
                    carregaDados()
                    con.Close()
                    limpaFormulario()
                    limpaCampos()

                    mrec.Enabled = False
                    mbtn.Enabled = False
                    nrec.Enabled = True
                    nbtn1.Enabled = True

                    ts1.Text = "Organizador :"

                Else
                    MsgBox("Nome Inválido")
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Only shows the picker; the picture is loaded in op1_FileOk, which runs when the user
    ''' confirms a file.
    ''' </summary>
    Private Sub bt1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt1.Click
        op1.Filter = "JPG|*.jpg|GIF|*.gif"
        op1.ShowDialog()
    End Sub

    ''' <summary>
    ''' Loads the chosen file, shows it stretched and writes it at once to temp.dat as JPEG. Setting
    ''' idno = 1 makes tempValue keep that file at save time.
    ''' </summary>
    Private Sub op1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles op1.FileOk

        Dim previous As Image = img
        img = Image.FromFile(op1.FileName)
        pb1.Image = img
        ' Disposed only after pb1 holds the new image, so the box never draws a disposed picture.
        If previous IsNot Nothing Then previous.Dispose()
        pb1.SizeMode = PictureBoxSizeMode.StretchImage
        pb1.Image.Save(Application.StartupPath + "\temp.dat", System.Drawing.Imaging.ImageFormat.Jpeg)
        str = op1.FileName
        idno = 1
    End Sub

    ''' <summary>
    ''' Asks for confirmation, then deletes rows by the selected name. drec_Click runs the same
    ''' steps without asking.
    ''' </summary>
    Private Sub dbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dbtn.Click
        Dim ret As Integer
        ret = MsgBox("Deseja excluir o registro ? ", MsgBoxStyle.YesNo)

        If ret = MsgBoxResult.Yes Then
            Try

                If (con.State = ConnectionState.Open) Then
                    con.Close()
                End If

                con.Open()

                ' Matches by the name shown in cb1, not by tb8, so it acts on the contact
                ' currently selected.
                Dim cmd As New OleDbCommand("DELETE * FROM Contatos WHERE nome = ?", con)
                cmd.Parameters.AddWithValue("@nome", Convert.ToString(cb1.SelectedItem))
                cmd.ExecuteNonQuery()
                MsgBox("Registro excluído com sucesso")
                cb1.Items.Clear()
                limpaFormulario()
                limpaCampos()
                carregaDados()
                ' The photo box is hidden until another contact is selected or a new record is
                ' started.
                pb1.Hide()
                con.Close()

                mrec.Enabled = False
                mbtn.Enabled = False
                drec.Enabled = False
                dbtn.Enabled = False

                ts1.Text = "Organizador :"

            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
    End Sub

    Private Sub drec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drec.Click

        Try
            If (con.State = ConnectionState.Open) Then
                con.Close()
            End If

            con.Open()

            Dim cmd As New OleDbCommand("DELETE * FROM Contatos WHERE nome = ?", con)
            cmd.Parameters.AddWithValue("@nome", Convert.ToString(cb1.SelectedItem))
            cmd.ExecuteNonQuery()
            MsgBox("Registro excluido com sucesso")
            cb1.Items.Clear()
            limpaFormulario()
            limpaCampos()
            carregaDados()
            pb1.Hide()
            con.Close()

            mrec.Enabled = False
            mbtn.Enabled = False
            drec.Enabled = False
            dbtn.Enabled = False

            ts1.Text = "Organizador :"

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Modify mode: sets mno = 0 for an UPDATE and locks the combo, new and delete, so tb8 stays
    ''' the key of the row being edited. mrec_Click does the same.
    ''' </summary>
    Private Sub mbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mbtn.Click
        nrec.Enabled = False
        nbtn1.Enabled = False
        drec.Enabled = False
        dbtn.Enabled = False
        cb1.Enabled = False
        btn4.Visible = True
        mno = 0

        formRefresh()

    End Sub

    ''' <summary>
    ''' Clears the picture and sets idno = 0, so tempValue writes an empty temp.dat and the row is
    ''' saved with a zero-length photo.
    ''' </summary>
    Private Sub btn4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn4.Click
        pb1.Image = pb1.InitialImage
        idno = 0
    End Sub

    Private Sub MyOrganizerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyOrganizerToolStripMenuItem.Click
        Dim dlg As New mo

        dlg.Show()
    End Sub

    Private Sub mrec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mrec.Click
        nrec.Enabled = False
        nbtn1.Enabled = False
        drec.Enabled = False
        dbtn.Enabled = False
        cb1.Enabled = False
        btn4.Visible = True
        mno = 0

        formRefresh()
    End Sub

    ''' <summary>
    ''' Opens the fixed address with the system's default handler for web links;
    ''' OnTheWebToolStripMenuItem_Click does the same.
    ''' </summary>
    Private Sub wbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles wbtn.Click
        System.Diagnostics.Process.Start("http://www.organizer-site.example")

    End Sub

    Private Sub OnTheWebToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OnTheWebToolStripMenuItem.Click
        System.Diagnostics.Process.Start("http://www.organizer-site.example")
    End Sub

#End Region
End Class
