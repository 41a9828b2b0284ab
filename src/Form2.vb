''' <summary>
''' Browser window whose screen position is kept in two text boxes on Form1. On load it reads them,
''' using 20 when a box is empty, places itself there and opens a fixed start page. Button1
''' navigates to the address in TextBox1, and on closing the window writes its position back and
''' hides.
''' </summary>
Public Class Form2

    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim A As String
        Dim B As String

        A = Form1.TextBox119.Text
        B = Form1.TextBox35.Text

        If A = "" Then
            Form1.TextBox119.Text = "20"
        End If
        If B = "" Then
            Form1.TextBox35.Text = "20"
        End If


        ' The text is converted to a number implicitly, and a negative result is reset to 20
        ' below.
        Me.Left = Form1.TextBox119.Text
        Me.Top = Form1.TextBox35.Text

        If Me.Left < 0 Then Me.Left = 20
        If Me.Top < 0 Then Me.Top = 20

        TextBox1.Text = "http://homepage.example/QSLp/"

        ' An address that is not a valid URI is ignored, so the browser keeps its current page.
        Try
            WebBrowser1.Navigate(New Uri(TextBox1.Text))
        Catch ex As System.UriFormatException
        End Try

    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            WebBrowser1.Navigate(New Uri(TextBox1.Text))
        Catch ex As System.UriFormatException
        End Try
    End Sub
    Private Sub Form2_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try

            ' Writes the position back so the next Load puts the window in the same place.
            Form1.TextBox119.Text = Me.Left
            Form1.TextBox35.Text = Me.Top
            Me.Hide()

        Catch ex As Exception

            Form1.TextBox119.Text = Me.Left
            Form1.TextBox35.Text = Me.Top

        End Try
    End Sub

End Class
