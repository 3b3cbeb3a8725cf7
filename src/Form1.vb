Imports Ionic.Zip
Imports System.IO
Imports System.Net

Public Class Form1
    Dim newForm As Boolean = True
    Dim speed As Integer
    Dim download As New WebClient
    Private WithEvents webclient1 As New WebClient
    Private WithEvents webclient2 As New WebClient
    Private WithEvents webclient3 As New WebClient
    Private WithEvents webclient4 As New WebClient
    Dim IsFormBeingDragged As Boolean = False
    Dim MouseDwnX As Integer
    Dim MouseDwnY As Integer


    'VARIAVEIS (Estilo variaveis)
    Dim ipserver As String = "203.0.113.10"
    ''' <summary>
    ''' The same port is passed to VerificarIP for the server status check and sent to the game
    ''' client as its port argument.
    ''' </summary>
    Dim porta As String = "8888"

    ''' <summary>
    ''' Relative name, so Process.Start looks for the client next to the launcher or through the
    ''' usual search rules.
    ''' </summary>
    Dim client As String = "client.exe"

    'VARIAVEIS (LINK)
    Dim oldver As String = My.Settings.UpdateSite & "vervelha.txt"
    Dim weburl As String = My.Settings.UpdateSite & "news/index.html"
    ''' <summary>
    ''' UpdateSite must end with a slash, because the file names are appended with no separator.
    ''' urlver holds the newest version string, which is compared against the local ver.txt.
    ''' </summary>
    Dim urlver As String = My.Settings.UpdateSite & "vernova.txt"


    ''' <summary>
    ''' Load runs in this order: status check, seeding ver.txt, single-instance check, label
    ''' styling, then the update check. On Error Resume Next lets a failing download leave labels
    ''' blank instead of stopping the launcher.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next

        ' When the check fails, the Enter button is locked so the client cannot be started against
        ' an unreachable server.
        If VerificarIP(My.Settings.StatusIP, porta) = True Then
            Status_On_Of.Text = "Online"
            Status_On_Of.ForeColor = Color.Lime
        Else
            Status_On_Of.Text = "Offline"
            Status_On_Of.ForeColor = Color.Red

            EnterGame.BackgroundImage = My.Resources.BTbloqueado
            EnterGame.Enabled = False

        End If

        ' Dir returns an empty string when the file is missing, so the remote vervelha.txt becomes
        ' the local version only on the first run. Later runs keep whatever ver.txt already holds.
        If Dir("ver.txt") <> "" Then
        Else
            webclient4.DownloadFile(New System.Uri(oldver), "ver.txt")
        End If

        versaos.Text = webclient1.DownloadString(urlver)

        Call noopen()
        ' If noopen closed the form, the rest of Load must not touch its controls or start an
        ' update.
        If IsDisposed Then Exit Sub
        Call transparencia()
        ' check may start an asynchronous download, so Load finishes while the update continues
        ' through the webclient2 events.
        Call check()

        ' When the remote and local version strings match exactly, both labels are filled here. A
        ' newer remote version is handled by check instead.
        Dim vernova As String = webclient1.DownloadString(urlver)
        Dim vglauncher As String = webclient3.DownloadString("ver.txt")
        If vernova = vglauncher Then
            versaop.Text = File.ReadAllText("ver.txt")
            versaos.Text = webclient1.DownloadString(urlver)
        End If

    End Sub

    ''' <summary>
    ''' Compares the remote and local versions and, when the remote one is newer, locks the Enter
    ''' button and starts downloading update.zip. Any failure here, such as a failed download or an
    ''' unparsable version string, ends in the same message box.
    ''' </summary>
    Private Sub check()

        Try
            Dim vernova As String = webclient1.DownloadString(urlver)
            Dim vglauncher As String = webclient3.DownloadString("ver.txt")
            ' Compared as System.Version, not as text. For example, remote "1.0.10" against local
            ' "1.0.9" counts as newer, although a plain string comparison would rank it lower.
            If New Version(vernova) > New Version(vglauncher) Then

                AtivaEventos()

                EnterGame.BackgroundImage = My.Resources.BTbloqueado
                EnterGame.Enabled = False

                Dim updateurl As String = My.Settings.UpdateSite & "update/update.zip"
                Dim local As String = "update.zip"

                ' Returns at once. The Enter button stays disabled until
                ' webclient2_DownloadFileCompleted runs the extraction and excluirarquivos
                ' re-enables it.
                webclient2.DownloadFileAsync(New Uri(updateurl), local)
                Dim versao As String = File.ReadAllText("ver.txt")
                versaop.Text = versao

            End If

        Catch
            ' Exit Sub leaves the Enter button as Load set it, so an offline server still blocks
            ' play.
            MessageBox.Show("Não foi possível fazer a atualização. Link do patch não foi localizado")
            Exit Sub
        End Try
    End Sub

    Private Sub AtivaEventos()

        On Error Resume Next
        AddHandler download.DownloadProgressChanged, AddressOf download_DownloadProgressChanged
        AddHandler download.DownloadFileCompleted, AddressOf download_DownloadFileCompleted

    End Sub

    ''' <summary>
    ''' Turns the byte counts into text: the received amount in KB below 1024 KB and in MB above,
    ''' the total always in MB, plus the percentage.
    ''' </summary>
    Private Sub download_DownloadProgressChanged(ByVal sender As System.Object, ByVal e As System.Net.DownloadProgressChangedEventArgs) Handles webclient2.DownloadProgressChanged
        On Error Resume Next

        Status_Name.ForeColor = Color.Red

        Progressbar1.Value = e.ProgressPercentage

        Dim totalbyte As Double = e.TotalBytesToReceive

        'conversão
        totalbyte = totalbyte / 1024

        ' Example: 524288 bytes received gives 512 KB, shown as "512.00 KB". A total of 2097152
        ' bytes gives 2048 KB, shown as "2.00 MB".
        Dim convert As Double = e.BytesReceived / 1024 'convert kb\s
        If convert < 1024 Then
            Status_Name.Text = String.Format("Downloading Files {0:0.00} KB", convert) & " de " & String.Format("{0:0.00} MB ", totalbyte / 1024) & Progressbar1.Value & "%"
        Else
            Status_Name.Text = String.Format("Downloading Files {0:0.00} MB", convert / 1024) & " de " & String.Format("{0:0.00} MB ", totalbyte / 1024) & Progressbar1.Value & "%"
        End If

    End Sub


    Private Sub download_DownloadFileCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs) Handles webclient2.DownloadFileCompleted
        On Error Resume Next

    End Sub

    ''' <summary>
    ''' Unpacks update.zip from the working directory over the existing files, then cleans up. Both
    ''' paths depend on the working directory being where check saved the archive.
    ''' </summary>
    Private Sub Extrai()
        On Error Resume Next
        Dim root As String = Directory.GetCurrentDirectory
        Dim extractPath As String = root & "/"
        Dim archiveToExtractPath As String = root & "/update.zip"

        Using extractTool As ZipFile = ZipFile.Read(archiveToExtractPath)
            For Each artigo As ZipEntry In extractTool
                ' OverwriteSilently replaces existing files without prompting, so an updated
                ' ver.txt inside the archive replaces the local one.
                artigo.Extract(extractPath, ExtractExistingFileAction.OverwriteSilently)
            Next
        End Using
        Status_Name.Text = ("Espere, por favor.")
        Call excluirarquivos()
    End Sub

    ''' <summary>
    ''' Runs once the asynchronous update download ends. A failed or cancelled download stops here
    ''' and leaves the Enter button disabled.
    ''' </summary>
    Private Sub webclient2_DownloadFileCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs) Handles webclient2.DownloadFileCompleted
        On Error Resume Next
        If e.Error IsNot Nothing OrElse e.Cancelled Then
            MessageBox.Show("Não foi possível fazer a atualização. Link do patch não foi localizado")
            Exit Sub
        End If
        Status_Name.ForeColor = Color.White
        Status_Name.Text = "Verificando arquivos..."
        Call Extrai()
    End Sub

    ''' <summary>
    ''' Deletes the downloaded archive, re-enables the Enter button and refreshes both version
    ''' labels.
    ''' </summary>
    Private Sub excluirarquivos()
        On Error Resume Next
        Dim root As String = Directory.GetCurrentDirectory()
        File.Delete(root & "/update.zip")
        Dim vernova As String = webclient1.DownloadString(urlver)
        Dim vglauncher As String = webclient3.DownloadString("ver.txt")

        EnterGame.BackgroundImage = My.Resources.BTjogar
        EnterGame.Enabled = True
        Status_Name.Text = "Atualizado com sucesso!"

        ' Read after extraction, so if the archive carried ver.txt this shows the version just
        ' installed.
        Dim versao As String = File.ReadAllText("ver.txt")
        versaop.Text = versao
        versaos.Text = webclient1.DownloadString(urlver)
    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call Close()
    End Sub

    Private Sub Form_Resize()
        On Error Resume Next
        If Me.Width < ForumPictureBox1.Width Then

            Me.Width = ForumPictureBox1.Width

        End If
        If Me.Height < ForumPictureBox1.Height Then

            Me.Height = ForumPictureBox1.Height

        End If
    End Sub

    ''' <summary>
    ''' Each label and button is re-parented to ForumPictureBox1 so that a Transparent BackColor
    ''' paints the picture box image behind it rather than the form's background.
    ''' </summary>
    Private Sub transparencia()

        Minimizar.Parent = ForumPictureBox1
        Minimizar.BackColor = Color.Khaki

        Fechar.Parent = ForumPictureBox1
        Fechar.BackColor = Color.Khaki


        Current_V.Parent = ForumPictureBox1
        Current_V.BackColor = Color.Transparent
        Current_V.ForeColor = Color.White

        Last_V.Parent = ForumPictureBox1
        Last_V.BackColor = Color.Transparent
        Last_V.ForeColor = Color.White


        versaop.Parent = ForumPictureBox1
        versaop.BackColor = Color.Transparent
        versaop.ForeColor = Color.White


        versaos.Parent = ForumPictureBox1
        versaos.BackColor = Color.Transparent
        versaos.ForeColor = Color.White


        Servidor.BackColor = Color.Transparent
        Servidor.ForeColor = Color.White
        Servidor.Parent = ForumPictureBox1

        Status_Name.BackColor = Color.Transparent
        Status_Name.ForeColor = Color.White
        Status_Name.Parent = ForumPictureBox1


        ' ForeColor is left alone here so the Lime or Red that Load set for the status survives.
        Status_On_Of.BackColor = Color.Transparent
        Status_On_Of.Parent = ForumPictureBox1

        Minimizar.BackColor = Color.Transparent
        Minimizar.Parent = ForumPictureBox1

        Fechar.BackColor = Color.Transparent
        Fechar.Parent = ForumPictureBox1

        MenuStrip1.BackColor = Color.Transparent
        MenuStrip1.Parent = ForumPictureBox1


    End Sub

    ''' <summary>
    ''' A second handler for the same progress event. It drives both progress bars directly from the
    ''' 0-100 percentage.
    ''' </summary>
    Private Sub webclient2_DownloadProgressChanged(ByVal sender As Object, ByVal e As System.Net.DownloadProgressChangedEventArgs) Handles webclient2.DownloadProgressChanged
        On Error Resume Next
        Timer1.Start()

        Progressbar1.Value = e.ProgressPercentage

        Progressbar1.Maximum = 100
        Progressbar2.Value = e.ProgressPercentage

    End Sub

    ''' <summary>
    ''' GetProcessesByName also counts this process, so a length above one means another launcher
    ''' with the same process name is already running, and this one closes.
    ''' </summary>
    Private Sub noopen()
        Dim vrf As Process() = Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName)
        If vrf.Length > 1 Then Me.Close()
    End Sub

    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs)
        Try
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Starts a drag on a left-button press, storing the cursor offset inside the form. MouseMove
    ''' then shifts the form by how far the cursor strays from that offset.
    ''' </summary>
    Private Sub Form1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        On Error Resume Next
        If e.Button = Windows.Forms.MouseButtons.Left Then
            IsFormBeingDragged = True

            MouseDwnX = e.X
            MouseDwnY = e.Y

        End If
    End Sub

    Private Sub Form1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        On Error Resume Next
        If IsFormBeingDragged Then
            Dim newpoint As New Point()
            ' Example: a press at (10,5) followed by a move reported at (15,8) moves the form 5
            ' pixels right and 3 down. After the move the cursor sits at the stored offset again.
            newpoint.X = Me.Location.X + (e.X - MouseDwnX)
            newpoint.Y = Me.Location.Y + (e.Y - MouseDwnY)
            Me.Location = newpoint

            newpoint = Nothing
        End If
    End Sub

    Private Sub Form1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseUp
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            IsFormBeingDragged = False
        End If
    End Sub

    ''' <summary>
    ''' ForumPictureBox1 holds most controls and covers much of the form, so dragging needs the same
    ''' handlers here. Its coordinates are relative to the picture box, which moves with the form,
    ''' so the deltas work the same way.
    ''' </summary>
    Private Sub ForumPictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ForumPictureBox1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            IsFormBeingDragged = True

            MouseDwnX = e.X
            MouseDwnY = e.Y

        End If
    End Sub

    Private Sub ForumPictureBox1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ForumPictureBox1.MouseMove
        If IsFormBeingDragged Then
            Dim newpoint As New Point()
            newpoint.X = Me.Location.X + (e.X - MouseDwnX)
            newpoint.Y = Me.Location.Y + (e.Y - MouseDwnY)
            Me.Location = newpoint

            newpoint = Nothing
        End If
    End Sub

    Private Sub ForumPictureBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ForumPictureBox1.MouseUp
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            IsFormBeingDragged = False
        End If
    End Sub

    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error Resume Next
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub Minimizar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Minimizar.Click
        On Error Resume Next
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub Fechar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Fechar.Click
        On Error Resume Next
        Application.Exit()
    End Sub

    ''' <summary>
    ''' Starts the game client with the server address and closes the launcher. If the start throws,
    ''' for example because the file is missing, the launcher stays open and shows the error.
    ''' </summary>
    Private Sub EnterGame_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnterGame.Click
        Try
            Dim arg As String = "ur;name=teste;ip=" & ipserver & ";port=" & porta
            Process.Start(client, arg)
            Application.Exit()
        Catch ex As Exception
            MsgBox(client & " Not Found", MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub RegisterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RegisterToolStripMenuItem.Click
        On Error Resume Next

    End Sub

    Private Sub AddTPointToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddTPointToolStripMenuItem.Click
        On Error Resume Next

        If newForm = True Then
            My.Forms.Tpoint.Show()
        Else


        End If
    End Sub

    Private Sub TrocarSenhaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrocarSenhaToolStripMenuItem.Click
        On Error Resume Next
    End Sub


    Private Sub SupportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SupportToolStripMenuItem.Click

    End Sub

    Private Sub AnunciosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnunciosToolStripMenuItem.Click
        On Error Resume Next

    End Sub

    Private Sub DoacaoPictureBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DoacaoPictureBox.Click
        On Error Resume Next
        Process.Start("")
    End Sub

    Private Sub ForumPictureBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ForumPictureBox.Click
        On Error Resume Next
        MsgBox(" Em Breve", vbInformation, "Sample Game Server")
    End Sub

    Private Sub FacebookPictureBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FacebookPictureBox.Click
        On Error Resume Next
        MsgBox(" Em Breve", vbInformation, "Sample Game Server")
    End Sub

    Private Sub DiscordPictureBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DiscordPictureBox.Click
        On Error Resume Next
        MsgBox(" Em Breve", vbInformation, "Sample Game Server")
    End Sub

    Public Delegate Sub ChangeTextsSafe(ByVal length As Long, ByVal position As Integer, ByVal percent As Integer, ByVal speed As Double)

End Class
