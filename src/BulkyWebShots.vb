' Runs capture.exe once for each non-empty line of the websites box, passing the quoted address
' and a numbered image file name, while the link label opens a web page.
Option Explicit On
Imports System.Diagnostics

Public Class BulkyWebShots
    Private Sub credit_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles credit.LinkClicked
        Process.Start("http://author.example")
    End Sub

  
    Private Sub start_screenshots_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles start_screenshots.Click
        Dim img As Integer = 1

        Try
            Dim url As String
            ' Lines end in CR LF or in LF alone; the empty pieces between CR and LF are skipped below.
            For Each url In websites.Text.Split(Chr(13), Chr(10))
                ' Inner quotes are removed so the address sits inside exactly one pair of quotes.
                Dim target As String = url.Trim().Replace("""", "")
                If target.Length > 0 Then
                    Using Process.Start("capture.exe", """" & target & """" & " image" & img.ToString & ".jpg")
                    End Using

                    ' Only launched lines are counted, so names stay gapless: image1.jpg,
                    ' image2.jpg.
                    img = img + 1
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try


    End Sub
End Class
