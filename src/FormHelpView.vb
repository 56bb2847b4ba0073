Imports System.IO

Public Class FormHelpView

    ''' <summary>
    ''' imposta dimensione form
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub FormHelpView_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Any error while building the path or the URI is ignored, and the form opens with no
        ' page.
        Try
            Me.Text = String.Format("Help {0}", NOME_DELTALOG)
            Me.ClientSize = New System.Drawing.Size(1024, 800)

            Dim percorso As String
            ' For example, when Language is "ITA" the path is the application folder followed by
            ' \Help\ITA\Home.htm.
            percorso = String.Format("{0}{1}Help{2}{3}{4}Home.htm", My.Application.Info.DirectoryPath, Path.DirectorySeparatorChar, Path.DirectorySeparatorChar, Language, Path.DirectorySeparatorChar)
            webBrowser1.Url = New Uri(percorso, UriKind.Absolute)
            ' The browser stays hidden until DocumentCompleted, so a half-loaded page is never
            ' shown.
            webBrowser1.Visible = False

        Catch ex As Exception

        End Try
    End Sub

    Private Sub WebBrowser1_DocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs) Handles webBrowser1.DocumentCompleted
        webBrowser1.Visible = True
    End Sub
End Class
