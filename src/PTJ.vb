''' <summary>
''' Renders each PDF page to an image file beside the PDF. The page's BGRA pixels are blended onto
''' white into a packed BGR buffer, which goes to the PCX or TGA writer here or, for any other
''' format, to a System.Drawing bitmap. File names number pages from 1.
''' </summary>
Public Class PTJ
    ' Renders every page at twice its size in points to <name>_<page number>.<format>.
    Protected Overrides Sub ConvertFile(ByVal pdf As String, ByVal format As String)
        Using doc = DocLib.Instance.GetDocReader(pdf, New PageDimensions(2))
            For i = 0 To doc.GetPageCount() - 1
                Using page = doc.GetPageReader(i)
                    Dim w = page.GetPageWidth(), h = page.GetPageHeight(), bgra = page.GetImage()
                    ' 24-bit BGR pixels, top row first, with what PDFium leaves transparent made white.
                    Dim bgr(w * h * 3 - 1) As Byte
                    For p = 0 To w * h - 1
                        ' Integer blending onto white: alpha 255 keeps the colour, alpha 0 gives
                        ' 255, and colour 0 at alpha 128 gives 127.
                        Dim alpha As Integer = bgra(p * 4 + 3)
                        For c = 0 To 2
                            bgr(p * 3 + c) = CByte((bgra(p * 4 + c) * alpha + 255 * (255 - alpha)) \ 255)
                        Next
                    Next
                    ' Strips the extension and adds the 1-based page number: a.pdf, page 1, PNG
                    ' gives a_1.png in the same folder.
                    Dim name = Path.ChangeExtension(pdf, Nothing) & "_" & (i + 1) & "." & format.ToLower
                    Select Case format
                        Case "PCX" : WritePcx(name, bgr, w, h)
                        Case "TGA" : WriteTga(name, bgr, w, h)
                        Case Else : SaveImage(name, bgr, w, h, format)
                    End Select
                End Using
            Next
        End Using
    End Sub

    Private Shared Sub SaveImage(ByVal name As String, ByVal bgr As Byte(), ByVal w As Integer, ByVal h As Integer, ByVal format As String)
        Using image As New Bitmap(w, h, Imaging.PixelFormat.Format24bppRgb)
            Dim data = image.LockBits(New Rectangle(0, 0, w, h), Imaging.ImageLockMode.WriteOnly, image.PixelFormat)
            For y = 0 To h - 1
                ' Bitmap rows are padded to Stride, a multiple of 4, so packed rows are copied one
                ' by one: w = 601 gives 1803 bytes per row at stride 1804.
                Runtime.InteropServices.Marshal.Copy(bgr, y * w * 3, data.Scan0 + y * data.Stride, w * 3)
            Next
            image.UnlockBits(data)
            Select Case format
                Case "JPG" : image.Save(name, Imaging.ImageFormat.Jpeg)
                Case "PNG" : image.Save(name, Imaging.ImageFormat.Png)
                Case "BMP" : image.Save(name, Imaging.ImageFormat.Bmp)
                Case "TIF" : image.Save(name, Imaging.ImageFormat.Tiff)
                Case "GIF" : image.Save(name, Imaging.ImageFormat.Gif)
            End Select
        End Using
    End Sub

    ' PCX version 5, 24-bit: three 8-bit planes (red, green, blue) a row, each run-length encoded.
    Private Shared Sub WritePcx(ByVal name As String, ByVal bgr As Byte(), ByVal w As Integer, ByVal h As Integer)
        ' PCX plane lines must hold an even byte count: w = 601 gives 602, and the extra byte
        ' stays 0 since plane is filled only up to w − 1.
        Dim lineBytes = w + w Mod 2
        Using out As New BinaryWriter(File.Create(name))
            ' Header: maker 10, version 5, run-length encoding 1, 8 bits per plane, then the
            ' window 0,0 to w − 1,h − 1 and 72 dpi.
            out.Write(New Byte() {10, 5, 1, 8})
            For Each value In New Short() {0, 0, CShort(w - 1), CShort(h - 1), 72, 72}
                out.Write(value)
            Next
            out.Write(New Byte(48) {}) ' 16-colour palette and a reserved byte
            out.Write(CByte(3))
            out.Write(CShort(lineBytes))
            out.Write(CShort(1))
            ' 4 + 12 + 49 + 1 + 2 + 2 + 58 bytes make the 128-byte header, putting bytes per line
            ' at offset 66.
            out.Write(New Byte(57) {}) ' screen size and filler, to 128 bytes
            Dim plane(lineBytes - 1) As Byte
            For y = 0 To h - 1
                For c = 2 To 0 Step -1
                    For x = 0 To w - 1
                        plane(x) = bgr((y * w + x) * 3 + c)
                    Next
                    ' A run of up to 63 equal bytes, or a byte of 192 or more, is written as a count and the byte.
                    Dim i = 0
                    Do While i < lineBytes
                        Dim run = 1
                        Do While run < 63 AndAlso i + run < lineBytes AndAlso plane(i + run) = plane(i)
                            run += 1
                        Loop
                        ' Counts use the low six bits, hence the cap of 63; a lone byte of 192 or
                        ' more still gets a count so it is not read as one. Five zeros become 197,
                        ' 0.
                        If run > 1 OrElse plane(i) >= 192 Then out.Write(CByte(192 + run))
                        out.Write(plane(i))
                        i += run
                    Loop
                Next
            Next
        End Using
    End Sub

    ' TGA type 2: uncompressed 24-bit BGR, top row first.
    Private Shared Sub WriteTga(ByVal name As String, ByVal bgr As Byte(), ByVal w As Integer, ByVal h As Integer)
        Using out As New BinaryWriter(File.Create(name))
            out.Write(New Byte() {0, 0, 2, 0, 0, 0, 0, 0, 0, 0, 0, 0})
            out.Write(CShort(w))
            out.Write(CShort(h))
            ' 24 bits per pixel; descriptor bit 0x20 marks a top-left origin, so rows can be
            ' written in buffer order.
            out.Write(New Byte() {24, &H20})
            out.Write(bgr)
        End Using
    End Sub
End Class
