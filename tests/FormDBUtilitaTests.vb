''' <summary>
''' Drives formDBUtilita through its compact workflow by clicking its buttons and answering the
''' modal dialogs those clicks open. Each test writes a fake database to its own temp folder with
''' NuovoDatabase and picks it through Scegli, which arms Rispondi before clicking the browse
''' button. The tests then check the form's controls, the original file and its "_bck" copy.
''' Rispondi must be called before the click that opens a dialog, because that click blocks until
''' the dialog closes and only the timer's ticks can answer it.
''' </summary>
Public Class FormDBUtilitaTests

    ''' <summary>
    ''' Puts "Standard Jet DB" at offset 4, after four control characters, so the stub's
    ''' 15-character signature check on bytes 4 to 18 passes; written as UTF-8, each of these
    ''' characters is one byte, so the offsets hold on disk.
    ''' </summary>
    Private Const Jet As String = vbNullChar & ChrW(1) & vbNullChar & vbNullChar & "Standard Jet DB" & vbNullChar & "tabelle"

    <Fact>
    Public Sub SiApreSulPannelloCompatta()
        Using form As New formDBUtilita()
            form.Show()
            Assert.True(form.pnlCompatta.Visible)
            Assert.True(form.pnlButton.Visible)
            Assert.False(form.btnCompattaOK.Enabled)
            Assert.Equal(Color.Gray, form.btnCompattaOK.BackColor)
            Assert.False(form.lblEsito.Visible)
            Assert.Equal(String.Empty, form.txtCompattaNomeFileSel.Text)
        End Using
    End Sub

    <Fact>
    Public Sub SfogliaMostraIlFileEAbilitaOK()
        Dim file As String = NuovoDatabase(Jet)
        Using form As New formDBUtilita()
            form.Show()
            Scegli(form, file)
            Assert.Equal(file, form.txtCompattaNomeFileSel.Text)
            Assert.True(form.btnCompattaOK.Enabled)
            Assert.Equal(Color.FromArgb(0, 83, 110), form.btnCompattaOK.BackColor)
        End Using
    End Sub

    <Fact>
    Public Sub OKCompattaConCopiaDiSicurezzaEChiude()
        ' Runs the same flow for a lower-case and an upper-case name; the form is expected to
        ' dispose itself, so there is no Using.
        For Each nome As String In {"Agenda.mdb", "AGENDA.MDB"}
            Dim file As String = NuovoDatabase(Jet, nome)
            Dim form As New formDBUtilita()
            form.Show()
            Scegli(form, file)
            ' Arms the answer for the message box shown after compacting, before the click that
            ' would block on it.
            Rispondi(Nothing)
            form.btnCompattaOK.PerformClick()
            Assert.True(form.IsDisposed)
            Assert.Equal(Jet, IO.File.ReadAllText(file & "_bck"))
            Assert.Equal(Jet, IO.File.ReadAllText(file))
        Next
    End Sub

    <Fact>
    Public Sub OKRifiutaUnDatabaseInUsoESegnalaGliErrori()
        Dim inUso As String = NuovoDatabase(Jet)
        ' An .ldb file beside the database makes the form refuse it before any backup is made.
        IO.File.WriteAllText(Path.ChangeExtension(inUso, ".ldb"), String.Empty)
        Dim nonJet As String = NuovoDatabase("testo qualsiasi")
        ' Too long a name for the "_bck" copy: the backup itself fails.
        Dim nomeLungo As String = NuovoDatabase(Jet, New String("a"c, 249) & ".mdb")
        Using form As New formDBUtilita()
            form.Show()
            Scegli(form, inUso)
            form.btnCompattaOK.PerformClick()
            Assert.True(form.lblEsito.Visible)
            Assert.StartsWith("Impossibile compattare", form.lblEsito.Text)
            Assert.False(form.btnCompattaOK.Enabled)
            Assert.False(IO.File.Exists(inUso & "_bck"))

            Scegli(form, nonJet)
            form.btnCompattaOK.PerformClick()
            Assert.True(form.lblEsito.Visible)
            Assert.StartsWith("Sono stati riscontrati degli errori", form.lblEsito.Text)
            Assert.Equal("testo qualsiasi", IO.File.ReadAllText(nonJet))
            Assert.False(form.btnCompattaOK.Enabled)

            Scegli(form, nomeLungo)
            form.btnCompattaOK.PerformClick()
            Assert.StartsWith("Sono stati riscontrati degli errori", form.lblEsito.Text)
            Assert.Equal(Jet, IO.File.ReadAllText(nomeLungo))
        End Using
    End Sub

    <Fact>
    Public Sub AnnullaChiudeLaFinestra()
        Dim form As New formDBUtilita()
        form.Show()
        form.btnCompattaAnnulla.PerformClick()
        Assert.True(form.IsDisposed)
    End Sub

    Private Shared Function NuovoDatabase(contenuto As String, Optional nome As String = "Agenda.mdb") As String
        ' A fresh random folder for each call keeps files with the same name, such as the default
        ' Agenda.mdb, from clashing across tests.
        Dim file As String = Path.Combine(Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName, nome)
        IO.File.WriteAllText(file, contenuto)
        Return file
    End Function

    Private Shared Sub Scegli(form As formDBUtilita, file As String)
        Rispondi(file)
        form.btnCompattaSfoglia.PerformClick()
    End Sub

    ' Answers the next modal dialog: Mono's OpenFileDialog gets the file typed into its empty
    ' file-name box and "Open" clicked; a MessageBox (file Nothing) gets "OK" clicked.
    Private Shared Sub Rispondi(file As String)
        Dim timer As New Timer() With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                ' Polls every 100 ms until a modal form is open; the timer is disposed once a
                ' dialog is found, so it answers exactly one dialog.
                Dim dialogo As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Modal)
                If dialogo Is Nothing Then Return
                timer.Dispose()
                Dim controlli = dialogo.Controls.Cast(Of Control)()
                If file IsNot Nothing Then controlli.OfType(Of ComboBox)().First(Function(c) c.Text = String.Empty).Text = file
                controlli.OfType(Of Button)().First(Function(b) b.Text = If(file Is Nothing, "OK", "Open")).PerformClick()
            End Sub
        timer.Start()
    End Sub

End Class
