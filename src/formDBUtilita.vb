' Lets the user pick an Access .mdb file and compacts it in place, then tries to add a yes/no
' column to one table. Browsing stores the chosen path in _nomeFileDb and enables OK. OK refuses
' to run while a lock file exists. Otherwise it backs the file up, moves it to the temp folder and
' compacts that copy back to the original path. Any failure puts the uncompacted copy back and
' disables OK until another file is chosen.
Imports System.Data.OleDb
Imports System.IO

Public Class formDBUtilita

    Private _nomeFileDb As String = String.Empty
    ''' <summary>
    ''' Holds the OK button's designer colour, so AbilitaPulsateOK can undo the gray set by
    ''' DisabilitaPulsateOK.
    ''' </summary>
    Private _coloreDefaultButton As Color = Nothing
    Private _ultimoPercorso As String = String.Empty


    Private Sub formDBUtilita_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Throws away the controls and rebuilds them from the designer code, so every panel and
        ' field starts from its initial state.
        Me.Controls.Clear()
        Me.InitializeComponent()

        pnlButton.Visible = False
        pnlSinistra.BringToFront()
        pnlCompatta.Hide()
        lblEsito.Visible = False
        txtCompattaNomeFileSel.Text = String.Empty

        ' Opens the compaction panel at once, with no click from the user.
        btnCompatta.PerformClick()
        ' Must run before DisabilitaPulsateOK below, or the saved colour would be gray.
        _coloreDefaultButton = btnCompattaOK.BackColor

        If String.IsNullOrWhiteSpace(_nomeFileDb) Then
            DisabilitaPulsateOK()
        End If

    End Sub


    Private Sub btnCompatta_Click(sender As Object, e As EventArgs) Handles btnCompatta.Click
        pnlButton.Visible = True
        pnlButton.Height = btnCompatta.Height
        pnlCompatta.BringToFront()
        pnlCompatta.Show()
    End Sub

    Private Sub btnCompattaSfoglia_Click(sender As Object, e As EventArgs) Handles btnCompattaSfoglia.Click

        ' Clears the result of any earlier run before a new choice.
        lblEsito.Visible = False
        txtCompattaNomeFileSel.Text = String.Empty

        Dim openFileDialog1 As OpenFileDialog = New OpenFileDialog()

        openFileDialog1.Title = "Open File Dialog"
        If (String.IsNullOrWhiteSpace(_ultimoPercorso)) Then
            openFileDialog1.InitialDirectory = "C:\"
        Else
            openFileDialog1.InitialDirectory = _ultimoPercorso
        End If

        openFileDialog1.Filter = "MDB files (*.mdb)|*.mdb"
        openFileDialog1.FilterIndex = 1
        openFileDialog1.RestoreDirectory = True

        If openFileDialog1.ShowDialog() = DialogResult.OK Then

            _nomeFileDb = openFileDialog1.FileName
            If Not String.IsNullOrWhiteSpace(_nomeFileDb) Then
                AbilitaPulsateOK()
                txtCompattaNomeFileSel.Text = _nomeFileDb
                ' Remembered so the next browse opens in the same folder, for example C:\dati for
                ' C:\dati\clienti.mdb.
                _ultimoPercorso = Path.GetDirectoryName(_nomeFileDb)
            End If

        End If

    End Sub

    Private Sub btnCompattaOK_Click(sender As Object, e As EventArgs) Handles btnCompattaOK.Click

        Dim originalFilePath As String = _nomeFileDb
        Dim copiaFilePath As String = String.Empty

        'Controllo se si trova in uso
        Dim verificaLock As FileInfo = New FileInfo(Path.ChangeExtension(originalFilePath, ".ldb"))
        ' Jet keeps a .ldb file beside an open database, so C:\dati\clienti.mdb in use means
        ' C:\dati\clienti.ldb exists.
        If (verificaLock.Exists) Then

            lblEsito.Visible = True
            lblEsito.Text = "Impossibile compattare il database selezionato: " & Environment.NewLine & "Verificare che il file non sia attualmente in uso e riprovare"

            DisabilitaPulsateOK()
            Exit Sub

        End If

        Try

            'Effettuo backup
            FileCopy(originalFilePath, originalFilePath & "_bck")

            'Effettuo copia temporanea (per successivo ripristino se fallira compattazione)
            copiaFilePath = Path.Combine(Path.GetTempPath, Path.GetFileName(originalFilePath))

            ' The original is deleted after this copy because CompactDatabase writes to the
            ' original path, which must be free.
            FileCopy(originalFilePath, copiaFilePath)
            System.IO.File.Delete(originalFilePath)

            'Compatto DB copiato
            Dim engine As New DAO.DBEngine
            ' Reads the temp copy and writes the compacted database back to where the original
            ' was.
            engine.CompactDatabase(copiaFilePath, originalFilePath, , , ";pwd=YOUR_DB_PASSWORD")

            'Piccolo hack applicativo
            Try

                Using dbCon As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;Data Source=" & originalFilePath)
                    dbCon.Open()

                    ' Any error here is swallowed, for example when the column already exists, so
                    ' the compaction still counts as successful.
                    Dim sqlText As String = "ALTER TABLE AnagraficaUtente ADD COLUMN flagGruppoIVA YESNO"

                    Dim dbCmd As New OleDbCommand(sqlText, dbCon)
                    dbCmd.ExecuteNonQuery()

                    dbCon.Close()
                End Using

            Catch ex As Exception
                'nulla

            End Try

            ' The box has only an OK button, so the form closes after the user dismisses it.
            If (MessageBox.Show("La compattazione è avvenuta con successo!", Application.ProductName, MessageBoxButtons.OK) = DialogResult.OK) Then
                Me.Close()
            End If

        Catch ex As Exception

            lblEsito.Visible = True
            lblEsito.Text = "Sono stati riscontrati degli errori durante la procedura: " & Environment.NewLine & ex.Message
            ' Puts the uncompacted temp copy, if one was made, back at the original path.
            If File.Exists(copiaFilePath) Then FileCopy(copiaFilePath, originalFilePath)
            ' Forces a new browse before another attempt.
            DisabilitaPulsateOK()
        End Try
    End Sub

    Private Sub btnCompattaAnnulla_Click(sender As Object, e As EventArgs) Handles btnCompattaAnnulla.Click
        Me.Close()
    End Sub

    Private Sub DisabilitaPulsateOK()

        btnCompattaOK.Enabled = False
        btnCompattaOK.BackColor = Color.Gray
    End Sub

    Private Sub AbilitaPulsateOK()

        btnCompattaOK.Enabled = True
        btnCompattaOK.BackColor = _coloreDefaultButton
    End Sub
End Class
