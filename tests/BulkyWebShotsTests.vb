''' <summary>
''' Exercises the BulkyWebShots form, first checking its title and icon once shown, then driving a
''' screenshot run end to end. The second test writes two solid-colour pages to a fresh temp folder,
''' makes that folder the working directory, types both addresses, clicks start and waits for
''' image1.jpg and image2.jpg there.
''' </summary>
Public Class BulkyWebShotsTests
    <Fact>
    Public Sub MainFormOpensWithItsIcon()
        Using form As New BulkyWebShots()
            form.Show()
            Assert.Equal("BulkyWebShots - Bulk Website Screenshot Creator", form.Text)
            Assert.Equal(16, form.Icon.Width)
        End Using
    End Sub

    <Fact>
    Public Sub StartMakesOneJpegPerTypedAddress()
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        File.WriteAllText(Path.Combine(folder, "red.html"), "<body style='background:#f00'>")
        File.WriteAllText(Path.Combine(folder, "blue.html"), "<body style='background:#00f'>")
        Dim stubs As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs"))
        ' The stubs folder goes first on PATH, with a Unix-style colon separator, so stub programs
        ' there are found before any others of the same name.
        Environment.SetEnvironmentVariable("PATH", stubs & ":" & Environment.GetEnvironmentVariable("PATH"))
        Environment.CurrentDirectory = folder

        Using form As New BulkyWebShots()
            form.Show()
            ' A blank line and a quoted address sit among the input, yet the test still expects
            ' exactly two images.
            form.Controls("websites").Text = "file://" & folder & "/red.html" & vbLf & vbLf & """file://" & folder & "/blue.html"""
            CType(form.Controls("start_screenshots"), Button).PerformClick()
        End Using

        For i As Integer = 1 To 2
            Dim image As String = Path.Combine(folder, "image" & i & ".jpg")
            Dim deadline As Date = Now.AddSeconds(60)
            Dim bytes() As Byte = {}
            ' A JPEG ends with the byte 0xD9, so polling every 200 ms until it appears avoids
            ' decoding a half-written file; after 60 s it gives up.
            Do While (bytes.Length < 2 OrElse bytes(bytes.Length - 1) <> &HD9) AndAlso Now < deadline
                Threading.Thread.Sleep(200)
                If File.Exists(image) Then bytes = File.ReadAllBytes(image)
            Loop
            Using bitmap As New Bitmap(New MemoryStream(bytes))
                Assert.Equal(ImageFormat.Jpeg, bitmap.RawFormat)
                ' image1 shows the red page, image2 the blue one.
                Assert.Equal(i = 1, bitmap.GetPixel(400, 300).R > 128)
            End Using
        Next
        Assert.Equal(2, Directory.GetFiles(folder, "*.jpg").Length)
    End Sub
End Class
