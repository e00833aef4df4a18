' Converts the image file ifnm into a temporary BMP, reads that BMP through capwhget, then passes
' bfnm to Get_bmtfile. imgfsw ends as 1 only when Get_bmtfile returns 0.
Imports VB = Microsoft.VisualBasic
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging

Partial Friend Class Form6
    Inherits System.Windows.Forms.Form

    Private Sub bmpfset(ByVal bfnm As String, ByVal ifnm As String)

        Dim rtn As Integer
        Dim cnvwnm As String = tempdir & "vbnetedttmp"
        ' Removes any temp file left from an earlier call before it is written again.
        System.IO.File.Delete(cnvwnm)

        imgfsw = 0
        Dim fs As New IO.FileStream(ifnm, IO.FileMode.Open, IO.FileAccess.Read)
        Dim img As Bitmap
        Try
            img = Bitmap.FromStream(fs)
        Finally
            fs.Close()
        End Try
        PictureBox1.Image = New Bitmap(img)
        ' Saving through the new Bitmap writes the picture in BMP format, whatever format the
        ' source file had.
        PictureBox1.Image.Save(cnvwnm, System.Drawing.Imaging.ImageFormat.Bmp)

        PictureBox1.Image.Dispose()
        PictureBox1.Image = Nothing
        img.Dispose()

        Dim a As Integer = 0, dbgstr As String = ""
        rtn = capwhget(cnvwnm)
        If rtn = 0 Then
            ' imgkind holds capbfmt as capwhget left it. It is restored when capbmtfno returns
            ' anything other than 1, 2 or 3.
            Dim imgkind As Integer = capbfmt
            rtn = capbmtfno(capwbfmt.biWidth, capwbfmt.biHeight)
            If rtn = 1 Or rtn = 2 Or rtn = 3 Then
                a = 0 : dbgstr = ""
                rtn = Get_bmtfile(Text12.Handle.ToInt32, bfnm, capbfmt, a, dbgstr)
                If rtn = 0 Then imgfsw = 1
            Else
                capbfmt = imgkind
                a = 0 : dbgstr = ""
                rtn = Get_bmtfile(Text12.Handle.ToInt32, bfnm, capbfmt, a, dbgstr)
                If rtn = 0 Then imgfsw = 1
            End If
        End If

        ' The temporary BMP is removed whether or not the reads succeeded.
        System.IO.File.Delete(cnvwnm)
    End Sub

End Class
