Imports System
Imports System.IO
Imports System.ComponentModel
Imports System.Net.NetworkInformation
Imports Microsoft.Win32

''' <summary>
''' A form that compares a built-in version string with one read from an update page and can
''' download and launch an installer. On load it fetches the same page with a fresh local WebClient
''' up to three times: first for the version, then, only when that differs from the installed one,
''' for the change notes shown in txtInfoUpdate and for the release date. The download button
''' appears only when the versions differ. Clicking it starts an asynchronous download on the
''' WithEvents field wc into the sPath4 folder. Progress events move ProgressBar1, and Timer2 polls
''' the bar's value, so that value is the shared signal that launches the installer once it reaches
''' 100.
''' </summary>
Public Class CheckUpdate

    Private Sub cmdDownload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDownload.Click
        ' The button is hidden so a second click cannot start another download on the same
        ' WebClient while one is running.
        cmdDownload.Visible = False
        ProgressBar1.Visible = True
        ' This uses the class-level wc field, whose events drive the progress bar, not the local
        ' wc declared in CheckUpdate_Load.
        wc.DownloadFileAsync(New Uri("http://updates.example/updates/CalcExcess-upd.exe"), sPath4 + "\CalcExcess-upd.exe")
        ' Timer2 is started here and only stopped in Timer2_Tick or by a download error.
        Timer2.Enabled = True
        txtInfoUpdate.Text = "Сейчас CalcExcess пытается загрузить обновление и запустить его установку. Пожалуйста, подождите..."
    End Sub

    Private Sub CheckUpdate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The installed version is a literal compared as plain text with the server value, so its
        ' format must match the server's five-character version exactly.
        lblThisVersion.Text = "1.8.1"

        ' This local client shadows the wc field, so the version check never raises the download
        ' event handlers.
        Dim wc As New Net.WebClient()
        Dim stream As IO.Stream
        Try
            stream = wc.OpenRead("http://updates.example/r/check-update-ce.html")
        Catch ex As Exception
            Dim s7 = String.Format("Извините, но CalcExcess не может проверить наличие обновлений из-за технической неполадки со связью между вашим устройством и сервером обновлений. Пожалуйста, проверьте свое подключение к Интернету или попробуйте позже. Если доступ к Интернету есть, то ошибка на стороне сервера. При желании можете сообщить о проблеме по адресу support@updates.example, указав текст технической информации об ошибке." + vbNewLine + vbNewLine + "Техническая информация об ошибке:" + vbNewLine + "{0}", ex.Message)
            txtInfoUpdate.Text = s7
            Label5.Text = "Технические проблемы. Попробуйте позже. "
            lblDate.Text = ""
            Exit Sub
        End Try
        Dim file As New IO.StreamReader(stream)
        Dim s As String
        s = file.ReadToEnd
        Dim index As Integer = s.IndexOf("Версия")
        ' This guard requires at least six characters after the skipped prefix, so Substring and
        ' Remove(5) below cannot run past the end of the page.
        If index < 0 OrElse s.Length <= index + 13 Then Label5.Text = "Технические проблемы. Попробуйте позже. " : lblDate.Text = "" : Exit Sub
        ' For example, if the page holds "Версия: 1.9.0", index points at its first letter, and +8
        ' skips the six-letter marker plus ": ". Remove(5) then leaves "1.9.0".
        s = s.Substring(index + 8)
        s = s.Remove(5)
        s = String.Format("{1}", DateTime.Now, "" + s + "")
        stream.Close()
        lblCurVersion.Text = s
        ' Any textual difference counts as an available update, not only a higher number, so an
        ' older or differently formatted server value also offers an update.
        If lblCurVersion.Text = lblThisVersion.Text Then
            txtInfoUpdate.Text = "Установленная версия программы является самой свежей. Обновление не требуется."
        Else
            ' Положим в wc2 ссылку на System.Net.WebClient 
            Dim wc2 As New Net.WebClient()
            ' Получим файл с информацией об обновлении
            Dim stream2 As IO.Stream
            Try
                stream2 = wc2.OpenRead("http://updates.example/r/check-update-ce.html")
            Catch ex As Exception
                Dim s7 = String.Format("Извините, но CalcExcess не может проверить наличие обновлений из-за технической неполадки со связью между вашим устройством и сервером обновлений. Пожалуйста, проверьте свое подключение к Интернету или попробуйте позже. Если доступ к Интернету есть, то ошибка на стороне сервера. При желании можете сообщить о проблеме по адресу support@updates.example, указав текст технической информации об ошибке." + vbNewLine + "{0}", ex.Message)
                txtInfoUpdate.Text = s7
                Exit Sub
            End Try
            Dim file2 As New IO.StreamReader(stream2)
            Dim s2 As String
            ' Поместим информацию о сайта в s2
            s2 = file2.ReadToEnd
            ' "Информация" is ten letters, so +12 skips the marker and the two characters after
            ' it. Everything to the end of the page is kept as the notes.
            Dim index2 As Integer = s2.IndexOf("Информация")
            s2 = s2.Substring(index2 + 12)
            s2 = String.Format("{1}", DateTime.Now, "" + s2 + "")
            ' Закроем соединение
            stream2.Close()
            ' Выведем "детали обновления" в txtInfoUpdate
            txtInfoUpdate.Text = s2
            ' Each period becomes a line break followed by "- ", which turns each sentence of the
            ' notes into a dashed line.
            txtInfoUpdate.Text = Replace(txtInfoUpdate.Text, ".", vbNewLine + "- ")
            ' The following replacements run in this order on the displayed text, stripping
            ' leftover markup fragments and tag names from the notes.
            txtInfoUpdate.Text = Replace(txtInfoUpdate.Text, "<", "")
            txtInfoUpdate.Text = Replace(txtInfoUpdate.Text, ">", "")
            txtInfoUpdate.Text = Replace(txtInfoUpdate.Text, "/", "")
            txtInfoUpdate.Text = Replace(txtInfoUpdate.Text, "--", "")
            txtInfoUpdate.Text = Replace(txtInfoUpdate.Text, "</html>", "")
            txtInfoUpdate.Text = Replace(txtInfoUpdate.Text, "</p>", "")
            txtInfoUpdate.Text = Replace(txtInfoUpdate.Text, "</body>", "")
            txtInfoUpdate.Text = Replace(txtInfoUpdate.Text, "/html>", "")
            txtInfoUpdate.Text = Replace(txtInfoUpdate.Text, "/p>", "")
            txtInfoUpdate.Text = Replace(txtInfoUpdate.Text, "/body>", "")
            txtInfoUpdate.Text = Replace(txtInfoUpdate.Text, "html>", "")
            txtInfoUpdate.Text = Replace(txtInfoUpdate.Text, "p>", "")
            txtInfoUpdate.Text = Replace(txtInfoUpdate.Text, "body>", "")
            txtInfoUpdate.Text = Replace(txtInfoUpdate.Text, "tml>", "")
            txtInfoUpdate.Text = Replace(txtInfoUpdate.Text, "</p", "")
            txtInfoUpdate.Text = Replace(txtInfoUpdate.Text, "ody>", "")
            txtInfoUpdate.Text = Replace(txtInfoUpdate.Text, "ml>", "")
            txtInfoUpdate.Text = Replace(txtInfoUpdate.Text, "</", "")
            txtInfoUpdate.Text = Replace(txtInfoUpdate.Text, "dy>", "")
            txtInfoUpdate.Text = Replace(txtInfoUpdate.Text, "l>", "")
            txtInfoUpdate.Text = Replace(txtInfoUpdate.Text, "y>", "")
            txtInfoUpdate.Text = Replace(txtInfoUpdate.Text, "</html", "")
            txtInfoUpdate.Text = Replace(txtInfoUpdate.Text, "</body", "")
            txtInfoUpdate.Text = Replace(txtInfoUpdate.Text, "html", "")
            txtInfoUpdate.Text = Replace(txtInfoUpdate.Text, "body", "")
            txtInfoUpdate.Text = Replace(txtInfoUpdate.Text, "</htm", "")
            txtInfoUpdate.Text = Replace(txtInfoUpdate.Text, "</bod", "")
            txtInfoUpdate.Text = Replace(txtInfoUpdate.Text, "</ht", "")
            txtInfoUpdate.Text = Replace(txtInfoUpdate.Text, "</bo", "")
            txtInfoUpdate.Text = Replace(txtInfoUpdate.Text, "</h", "")
            txtInfoUpdate.Text = Replace(txtInfoUpdate.Text, "</b", "")
            ' This removes every Latin "p" still in the text, not just tag remnants. Cyrillic text
            ' is unaffected because its look-alike letter is a different character.
            txtInfoUpdate.Text = Replace(txtInfoUpdate.Text, "p", "")
        End If

        ' The same text comparison decides the button's visibility, so the button label always
        ' carries the server version that was shown.
        If lblCurVersion.Text = lblThisVersion.Text Then
            cmdDownload.Visible = False
        Else
            cmdDownload.Text = "Установить обновление - " + lblCurVersion.Text
            cmdDownload.Visible = True
        End If

        If lblThisVersion.Text = lblCurVersion.Text Then
            Label5.Text = "В настоящий момент обновления нет. "
            lblDate.Text = ""
        Else
            ' Положим в wc3 ссылку на System.Net.WebClient 
            Dim wc3 As New Net.WebClient()
            ' Получим файл с информацией об обновлении
            Dim stream3 As IO.Stream
            Try
                stream3 = wc3.OpenRead("http://updates.example/r/check-update-ce.html")
            Catch e2 As Exception
                Dim s7 = String.Format("Ошибка при обновлении" + vbNewLine + "{0}", e2.Message)
                lblDate.Text = s7
                Exit Sub
            End Try
            Dim file3 As New IO.StreamReader(stream3)
            Dim s3 As String
            ' Получим дату обновления
            s3 = file3.ReadToEnd
            Dim index3 As Integer = s3.IndexOf("Дата")
            ' At least fourteen characters must follow the skipped "Дата" marker and two
            ' separators, so Remove(13) keeps exactly thirteen characters of date text.
            If index3 < 0 OrElse s3.Length <= index3 + 19 Then lblDate.Text = "" : Exit Sub
            s3 = s3.Substring(index3 + 6)
            ' Удалим ненужные данные
            s3 = s3.Remove(13)
            s3 = String.Format("{1}", DateTime.Now, "" + s3 + "")
            ' Закроем соединение
            stream3.Close()
            lblDate.Text = s3
        End If
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private WithEvents wc As New Net.WebClient
    Private Sub wc_DownloadFileCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs) Handles wc.DownloadFileCompleted
        ' On failure the timer is stopped, so the installer is never launched. The bar stays
        ' visible with its last value.
        If e.Error IsNot Nothing Then Timer2.Enabled = False : txtInfoUpdate.Text = "Ошибка при обновлении" + vbNewLine + e.Error.Message : Exit Sub
        ' Forcing 100 here guarantees that Timer2_Tick's completion case fires even if the last
        ' progress event reported less.
        ProgressBar1.Value = 100
    End Sub

    Private Sub wc_DownloadProgressChanged(ByVal sender As Object, ByVal e As System.Net.DownloadProgressChangedEventArgs) Handles wc.DownloadProgressChanged
        ProgressBar1.Value = e.ProgressPercentage
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' Only an exact value of 100 triggers an action, and every other value leaves the timer
        ' polling.
        Select Case ProgressBar1.Value
            Case 100
                Timer2.Enabled = False
                ' The bar is reset before launching, so a later tick cannot match Case 100 again
                ' after the timer is disabled.
                ProgressBar1.Value = 0
                ProgressBar1.Visible = False
                Try
                    ' Any exception from the launch, such as a declined start, is reported with
                    ' the same message.
                    Process.Start(sPath4 + "\CalcExcess-upd.exe")
                Catch ex As Exception
                    txtInfoUpdate.Text = "Вы отменили установку, либо произошла ошибка."
                End Try
        End Select
    End Sub

    ''' <summary>
    ''' Combining with an empty second part returns the AppData\CalcExcess path unchanged. This code
    ''' does not create the folder, so a missing folder surfaces as a download error in
    ''' wc_DownloadFileCompleted.
    ''' </summary>
    Public sPath4 As String = System.IO.Path.Combine(System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\CalcExcess", "")
End Class
