Imports System.Text
Imports System.Net
Imports System.IO

''' <summary>
''' Gates a WebBrowser view behind an access code that a server checks, and keeps it open for a
''' limited time. On load it builds a random ten-digit ID, shows it, and appends it to a fixed
''' address that the get-key button opens. The validate button POSTs the typed code and that ID to
''' My.Settings.KeyCheckUrl, and shows WebBrowser1 only when the reply is "sucesso". A polling timer
''' swaps the get and validate buttons depending on whether a code is typed. Once the browser is
''' visible, that timer locks the inputs and starts a five-minute timer whose tick hides the browser
''' and resets the form. Dragging PictureBox1 moves the form.
''' </summary>
Public Class Tpoint

    ''' <summary>
    ''' Never set to False in this class, so a successful check always shows the message and the
    ''' browser.
    ''' </summary>
    Dim newForm As Boolean = True
    ''' <summary>
    ''' Address opened by the get-key button, built once in Load from the generated ID.
    ''' </summary>
    Dim getKey As String


    '// Bellow is the code formoving the form with a mouse evevnt handle 

    Private Dragging As Boolean
    ''' <summary>
    ''' Press point in PictureBox1 coordinates, kept so the form follows the cursor instead of
    ''' jumping its corner to it.
    ''' </summary>
    Private PointClicked As Point
    Dim x As Integer
    Dim y As Integer

    '================================================================================
    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDown
        ' Only a left press starts a drag; any other button cancels one.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Me.Dragging = True
            Me.PointClicked = New Point(e.X, e.Y)

        Else
            Me.Dragging = False
        End If
    End Sub

    Private Sub PictureBox1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        If Me.Dragging Then
            Dim pointMoveTo As Point = Me.PointToScreen(New Point(e.X, e.Y))
            ' Subtracting the press point keeps the grabbed spot under the cursor: pressed at
            ' (10,20) and now at screen (410,320), the form goes to (400,300).
            pointMoveTo.Offset(-PointClicked.X, -PointClicked.Y)
            Me.Location = pointMoveTo
        End If
    End Sub

    Private Sub PictureBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        Me.Dragging = False
    End Sub


    '//Bellow is the code above moves the form with a mouse.
    '================================================================================
    Private Sub Tpoint_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        On Error Resume Next
        Select Case e.Button
            Case MouseButtons.Left

            Case MouseButtons.Right

        End Select

        ' Cursor offset from the form's top-left corner, in screen pixels.
        x = Control.MousePosition.X - Me.Location.X
        y = Control.MousePosition.Y - Me.Location.Y

    End Sub


    '================================================================================
    '================================================================================
    Private Sub Tpoint_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        On Error Resume Next
        Dim chave As String = "0123456789"
        Dim random As Random = New Random()
        Dim builder As StringBuilder = New StringBuilder()
        Dim i As Integer
        For i = 1 To 10
            ' Next excludes its upper bound, so each of the ten characters is a digit from 0
            ' through 8.
            Dim randomIndex As Integer = random.Next(0, 9)
            builder.Append(chave.Substring(randomIndex, 1))
        Next

        ' The same ten digits become the visible ID and the tail of the get-key address, so the ID
        ' posted on validation matches the one in the opened address.
        idkey.Text = builder.ToString
        getKey = "http://streamvoyage.com/2r27" & (builder.ToString)
        If idkey.Text.Length = 0 Then
        Else
            getKey = "http://streamvoyage.com/2r27" & (builder.ToString)
        End If
        ' Run after the controls exist, so the labels can be reparented onto the picture.
        transparencia()
    End Sub
    '================================================================================
    Private Sub btValidarKey_Click(sender As Object, e As System.EventArgs) Handles btValidarKey.Click
        ' Under On Error Resume Next, any failing step, such as an unreachable server, is skipped
        ' and execution continues with the next statement.
        On Error Resume Next
        Dim req As WebRequest
        req = WebRequest.Create(My.Settings.KeyCheckUrl)
        req.Method = "POST"
        Dim Datapost As String = "chave=" & TextBoxMykey.Text & "&idchave=" & idkey.Text
        Dim arr As Byte() = System.Text.Encoding.UTF8.GetBytes(Datapost)
        req.ContentType = "application/x-www-form-urlencoded"
        req.ContentLength = arr.Length
        Dim strm As System.IO.Stream = req.GetRequestStream
        strm.Write(arr, 0, arr.Length)
        strm.Close()
        Dim resp As WebResponse
        resp = req.GetResponse
        strm = resp.GetResponseStream
        Dim sr As StreamReader = New StreamReader(strm)
        Dim result As String = sr.ReadToEnd
        ' The body is read only when the status text is OK.
        If CType(resp, HttpWebResponse).StatusDescription = "OK" Then
            ' Only the exact replies sucesso, problema and inexistente change the form; any other
            ' text leaves it as it was.
            If result = "sucesso" Then

                If newForm = True Then
                    MessageBox.Show("Código registrado com sucesso.", "", MessageBoxButtons.OK)
                    ' TimerStartButton watches for the visible browser to lock the inputs and
                    ' start the countdown.
                    WebBrowser1.Show()
                Else
                End If
            ElseIf result = "problema" Then
                LabelError.Visible = True
                LabelError.Text = "Problema em detectar seu código."

            ElseIf result = "inexistente" Then
                LabelError.Visible = True
                LabelError.Text = "Esse código não e valido."

            End If
        Else
            LabelError.Visible = True
            LabelError.Text = "Problema na requisição do website."
        End If
        sr.Close()
        strm.Close()
        resp.Close()
    End Sub
    '====================================================================================
    Private Sub btObterKey_Click(sender As Object, e As EventArgs) Handles btObterKey.Click
        On Error Resume Next
        ' Opens the address with the shell's default handler.
        Process.Start(getKey)
    End Sub

    Private Sub TimerStartButton_Tick(sender As Object, e As EventArgs) Handles TimerStartButton.Tick
        On Error Resume Next
        ' Runs on every tick, so the visible button follows the text box: empty shows get-key,
        ' anything else shows validate.
        If (TextBoxMykey.Text = "") Then
            btValidarKey.Visible = False
            btObterKey.Visible = True
            LabelError.Visible = False
        Else
            btValidarKey.Visible = True
            btObterKey.Visible = False
        End If
        If WebBrowser1.Visible = True Then
            LabelAviso.Visible = False
            btObterKey.Enabled = False
            btValidarKey.Enabled = False
            TextBoxMykey.Enabled = False
            TextBoxMykey.Text = "Ativado por 5 minuto"
            ' 300000 ms is five minutes; this runs again on each tick while the browser stays
            ' visible.
            TimerReiniciarTPont.Interval = 300000
            TimerReiniciarTPont.Start()


        End If
    End Sub

    Private Sub TimerReiniciarTPont_Tick(sender As Object, e As EventArgs) Handles TimerReiniciarTPont.Tick
        On Error Resume Next
        ' Stopping first makes the expiry fire only once.
        TimerReiniciarTPont.Stop()
        WebBrowser1.Visible = False
        LabelAviso.Visible = True
        btObterKey.Enabled = True
        btValidarKey.Enabled = True
        TextBoxMykey.Enabled = True
        ' Clearing the code lets the next TimerStartButton tick bring back the get-key button.
        TextBoxMykey.Text = ""
        LabelAviso.TextAlign = ContentAlignment.BottomCenter
        LabelAviso.Text = "Tempo expirado!"
    End Sub

    Private Sub transparencia()
        LabelCdigoDeAcesso.BackColor = Color.Transparent
        ' A Transparent back color shows the parent's background, so parenting each label to
        ' PictureBox1 lets the picture show through it.
        LabelCdigoDeAcesso.Parent = PictureBox1
        LabelInfor.BackColor = Color.Transparent
        LabelInfor.Parent = PictureBox1
        LabelError.BackColor = Color.Transparent
        LabelError.Parent = PictureBox1
        LabelAviso.BackColor = Color.Transparent
        LabelAviso.Parent = PictureBox1
    End Sub

    Private Sub ButtonMinimizar_Click(sender As Object, e As System.EventArgs) Handles ButtonMinimizar.Click
        On Error Resume Next
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub ButtonFechar_Click(sender As Object, e As System.EventArgs) Handles ButtonFechar.Click
        On Error Resume Next
        Me.Close()
    End Sub

End Class

#Region " Base Image Button Control "

''' <summary>
''' Stored as a Byte, with values 0 to 3 in declaration order.
''' </summary>
Friend Enum MouseState As Byte
    None = 0
    Over = 1
    Down = 2
    Block = 3
End Enum

#End Region
