' Shows a JPEG picked by the user along with the GPS position and capture time read from its EXIF
' tags, then runs Python scripts through a generated batch file and displays the images they
' write. The path in tbx_image is what the later handlers read, both for the source image and for
' the folder that holds the batch file and the tmpfiles output folder. createBatchFile stores its
' path in m_batFile, and each caller deletes that file once the external process has exited. Clip
' results are loaded with CreateImage, which keeps in-memory copies so the temporary folder can be
' removed right away.
Imports System.IO

Public Class Form1

    ''' <summary>
    ''' Path of the batch file written by the last createBatchFile call; it stays "" until a script
    ''' has been run.
    ''' </summary>
    Private m_batFile As String = ""
    ''' <summary>
    ''' A relative name, always combined with the selected image's folder.
    ''' </summary>
    Private m_tmpFolderPath As String = "tmpfiles"

    ''' <summary>
    ''' Any field whose tag is missing keeps its default (Nothing or 0), so a photo without GPS
    ''' shows a position of 0.
    ''' </summary>
    Structure photoEvent
        Public timeStamp As String
        Public latitude As Double
        Public longitude As Double
        Public elevation As Double
    End Structure

    'イメージファイルの選択
    Private Sub cbn_image_Click(sender As Object, e As EventArgs) Handles cbn_image.Click
        ' Clears the previous clip results so they are never shown next to a different image.
        eraseImage()
        Dim imgFile As String = ""
        OpenFileDialog1.FileName = "*.jpg"
        OpenFileDialog1.Multiselect = False
        'OKボタンがクリックされたとき、選択されたファイル名を表示する
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            imgFile = OpenFileDialog1.FileName
            Dim img As Image = CreateImage(imgFile)
            ' The old image is disposed before it is replaced, so its memory does not wait for
            ' garbage collection.
            If pbx_VR.Image IsNot Nothing Then pbx_VR.Image.Dispose()
            pbx_VR.Image = img
            tbx_image.Text = imgFile
            getExif(imgFile)
            Call Me.Refresh()
        End If
    End Sub

    'カメラ情報の取得
    Private Sub getExif(imagePath As String)
        Dim pEvent As photoEvent = getPhotoEvent(imagePath)
        ' The format "#.00000000" gives 12.5 as "12.50000000" and 0 as ".00000000", because "#"
        ' drops a zero integer part.
        tbx_LatDD.Text = pEvent.latitude.ToString("#.00000000") : tbx_LonDD.Text = pEvent.longitude.ToString("#.00000000")
        tbx_LatDMS.Text = dd2dms(pEvent.latitude) : tbx_LonDMS.Text = dd2dms(pEvent.longitude)
        tbx_DateTime.Text = pEvent.timeStamp
    End Sub

    '10進法から60進法への変換
    Private Function dd2dms(DD As Double) As String
        ' Works on the absolute value and puts the sign back in front, e.g. -35.5125 gives deg 35,
        ' min Int(30.75)=30, sec 0.75*60=45, and so "-35 30 45.00".
        Dim sign As String = If(DD < 0, "-", "") : DD = Math.Abs(DD)
        Dim deg As Integer = Int(DD)
        Dim min As Integer = Int(60 * (DD - deg))
        Dim sec As String = Format((((DD - deg) * 60) - min) * 60, "00.00")
        Return sign & deg & " " & min.ToString("00") & " " & sec
    End Function

    '緯度、経度、日時の取得
    Private Function getPhotoEvent(imgFile As String) As photoEvent
        Dim ph As New photoEvent

        ' Disposed by End Using, also when a tag throws, so this file handle is released.
        Using img As System.Drawing.Bitmap = New System.Drawing.Bitmap(imgFile)
            Dim deg, min, sec As Double
            ' The reference tags 1, 3 and 5 (S, W, below sea level) turn the value negative.
            Dim latSign As Integer = 1, lonSign As Integer = 1, eleSign As Integer = 1
            Dim buf As String, dateText As String, timeText As String
            ' Tags can come in any order, because the signs from the reference tags are kept apart
            ' and applied only after the loop.
            For Each pi As System.Drawing.Imaging.PropertyItem In img.PropertyItems
                Select Case pi.Id
                    Case Is = 1
                        If Chr(pi.Value(0)) = "S" Then latSign = -1
                    Case Is = 2
                        ' Each GPS component is a rational: a 32-bit numerator followed by a
                        ' denominator, e.g. 35/1, 30/1, 4500/100 gives 35 + 30/60 + 45/3600 =
                        ' 35.5125; VB "/" yields a Double, so a zero denominator gives Infinity or
                        ' NaN instead of an exception.
                        deg = System.BitConverter.ToInt32(pi.Value, 0) / System.BitConverter.ToInt32(pi.Value, 4)
                        min = System.BitConverter.ToInt32(pi.Value, 8) / System.BitConverter.ToInt32(pi.Value, 12)
                        sec = System.BitConverter.ToInt32(pi.Value, 16) / System.BitConverter.ToInt32(pi.Value, 20)
                        ph.latitude = deg + (min / 60) + (sec / 3600)
                    Case Is = 3
                        If Chr(pi.Value(0)) = "W" Then lonSign = -1
                    Case Is = 4
                        deg = System.BitConverter.ToInt32(pi.Value, 0) / System.BitConverter.ToInt32(pi.Value, 4)
                        min = System.BitConverter.ToInt32(pi.Value, 8) / System.BitConverter.ToInt32(pi.Value, 12)
                        sec = System.BitConverter.ToInt32(pi.Value, 16) / System.BitConverter.ToInt32(pi.Value, 20)
                        ph.longitude = deg + (min / 60) + (sec / 3600)
                    Case Is = 5
                        If pi.Value(0) = 1 Then eleSign = -1
                    Case Is = 6
                        ' Altitude is a single rational, in the same numerator/denominator layout.
                        ph.elevation = System.BitConverter.ToInt32(pi.Value, 0) / System.BitConverter.ToInt32(pi.Value, 4)
                    Case Is = 36867
                        ' Tag 36867 is the EXIF original capture time, stored as ASCII "YYYY:MM:DD
                        ' hh:mm:ss" with a trailing NUL.
                        buf = System.Text.Encoding.ASCII.GetString(pi.Value)
                        buf = buf.Trim(vbNullChar)
                        dateText = buf.Split(" ")(0)
                        ' The text needs a space between its date and time parts, otherwise index
                        ' 1 raises an exception.
                        timeText = buf.Split(" ")(1)
                        ' "YYYY:MM:DD hh:mm:ss" becomes "YYYY/MM/DD hh:mm:ss"; only the colons in
                        ' the date part are changed.
                        ph.timeStamp = Replace(dateText, ":", "/") & " " & timeText
                End Select
            Next pi
            ph.latitude *= latSign : ph.longitude *= lonSign : ph.elevation *= eleSign
        End Using
        Return ph
    End Function

    ''' <summary>
    ''' Writes extract.bat next to the selected image, overwriting any earlier one, in Shift_JIS
    ''' encoding, and returns its path as well as storing it in m_batFile.
    ''' </summary>
    Private Function createBatchFile(pythonFile As String, args As String) As String
        '指定したPython環境を有効にするために、バッチファイルを生成する
        Dim userprofileName As String = ""
        ' If USERPROFILE is not found, userprofileName stays "" and both paths built from it
        ' become relative.
        For Each entry As DictionaryEntry In Environment.GetEnvironmentVariables()
            If entry.Key = "USERPROFILE" Then
                userprofileName = entry.Value
                Exit For
            End If
        Next
        Dim imgFile As String = Trim(tbx_image.Text)
        Dim fldr As String = My.Computer.FileSystem.GetParentPath(imgFile)
        m_batFile = My.Computer.FileSystem.CombinePath(fldr, "extract.bat")
        Dim sw As StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(m_batFile, False, System.Text.Encoding.GetEncoding("Shift_JIS"))

        ' The script is named by its bare file name, so it is looked up from this folder after the
        ' cd.
        Dim cdCommand As String = "Cd " & My.Computer.FileSystem.CombinePath(userprofileName, ".spyder-py3")
        ' Quoted, so cmd keeps a profile folder name with a space in it as one path.
        Dim activateCommand As String = ControlChars.Quote & My.Computer.FileSystem.CombinePath(userprofileName, "anaconda3\Scripts\activate.bat") & ControlChars.Quote
        ' Batch files expand %...%, so each % in the arguments is doubled to reach the script
        ' literally, e.g. 50% is written as 50%%.
        Dim scriptCommand As String = pythonFile & " " & Replace(args, "%", "%%")
        sw.WriteLine(cdCommand)
        ' "&&" runs the script only when activate.bat succeeds.
        sw.WriteLine(activateCommand & " && " & scriptCommand)
        sw.Close()
        Return m_batFile
    End Function


    'Clipping the image to four images
    Private Sub cbn_clip_Click(sender As Object, e As EventArgs) Handles cbn_clip.Click
        eraseImage()
        Dim orgfile As String = Trim(tbx_image.Text)

        Dim targetF As String = My.Computer.FileSystem.GetParentPath(Trim(tbx_image.Text))
        Dim tmpfolder As String = My.Computer.FileSystem.CombinePath(targetF, m_tmpFolderPath)
        If Not My.Computer.FileSystem.DirectoryExists(tmpfolder) Then
            My.Computer.FileSystem.CreateDirectory(tmpfolder)
        End If
        ' Output names follow the image's file name without its extension, e.g. p1.jpg gives tmpfiles\p1_1.jpg.
        Dim targetFile = My.Computer.FileSystem.CombinePath(tmpfolder, IO.Path.GetFileNameWithoutExtension(orgfile))

        ' The five numeric settings are passed as whole numbers in a fixed order that the script
        ' reads by position.
        Dim incL As Integer = Convert.ToInt32(NUD_incl.Value)
        Dim lowH As Integer = Convert.ToInt32(NUD_lowVeg.Value) : Dim higH As Integer = Convert.ToInt32(NUD_highVeg.Value)
        Dim lowV As Integer = Convert.ToInt32(NUD_lowV.Value) : Dim higV As Integer = Convert.ToInt32(NUD_highV.Value)

        Dim d As String = " "
        Dim qt As String = ControlChars.Quote
        ' The quoted image path is followed by five space-separated integers, e.g. "…\p1.jpg" 10
        ' 40 90 30 255.
        Dim arg As String = qt & orgfile & qt & d & incL & d & lowH & d & higH & d & lowV & d & higV

        'clip.py orgfile inclination lowH higH lowV higV
        Dim psi As ProcessStartInfo = New ProcessStartInfo() With {.FileName = "cmd", .Arguments = "/c " & qt & createBatchFile("clip.py", arg) & qt, .CreateNoWindow = True, .UseShellExecute = False}
        Dim p As Process = Process.Start(psi)
        ' Blocks the UI thread until the script ends, so the output files exist before they are
        ' read below.
        p.WaitForExit()

        ' All twelve output files are required; a missing one makes CreateImage's FileStream throw
        ' FileNotFoundException.
        pbx_fore.Image = CreateImage(targetFile & "_1.jpg") : pbx_right.Image = CreateImage(targetFile & "_2.jpg") : pbx_rear.Image = CreateImage(targetFile & "_3.jpg") : pbx_left.Image = CreateImage(targetFile & "_4.jpg")
        pbx_fore_veg.Image = CreateImage(targetFile & "_1_veg.jpg") : pbx_fore_soil.Image = CreateImage(targetFile & "_1_soil.jpg")
        pbx_right_veg.Image = CreateImage(targetFile & "_2_veg.jpg") : pbx_right_soil.Image = CreateImage(targetFile & "_2_soil.jpg")
        pbx_rear_veg.Image = CreateImage(targetFile & "_3_veg.jpg") : pbx_rear_soil.Image = CreateImage(targetFile & "_3_soil.jpg")
        pbx_left_veg.Image = CreateImage(targetFile & "_4_veg.jpg") : pbx_left_soil.Image = CreateImage(targetFile & "_4_soil.jpg")

        ' Safe to delete the folder here, because CreateImage has already released every file it
        ' read.
        My.Computer.FileSystem.DeleteFile(m_batFile)
        If chk_keep.Checked = False Then
            My.Computer.FileSystem.DeleteDirectory(tmpfolder, FileIO.DeleteDirectoryOption.DeleteAllContents)
        End If
    End Sub

    Public Shared Function CreateImage(ByVal filename As String) As Image
        ' Reading through a stream that is then closed releases the file handle, unlike
        ' Image.FromFile, so the folder can be removed afterwards. GDI+ needs the stream for the
        ' whole life of an image read from it, so a copy is returned and the read image disposed.
        Dim fs As FileStream = New FileStream(filename, FileMode.Open, FileAccess.Read)
        Dim src As Image = Image.FromStream(fs)
        Dim img As Image = New Bitmap(src)
        src.Dispose()
        fs.Close()
        Return img
    End Function

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Sets a fixed starting size for the layout.
        Me.Width = 900 : Me.Height = 670
    End Sub
    ''' <summary>
    ''' Clears all twelve result boxes and repaints, so the cleared view shows before a long
    ''' blocking run starts.
    ''' </summary>
    Private Sub eraseImage()
        pbx_fore.Image = Nothing : pbx_right.Image = Nothing : pbx_rear.Image = Nothing : pbx_left.Image = Nothing
        pbx_fore_veg.Image = Nothing : pbx_fore_soil.Image = Nothing
        pbx_right_veg.Image = Nothing : pbx_right_soil.Image = Nothing
        pbx_rear_veg.Image = Nothing : pbx_rear_soil.Image = Nothing
        pbx_left_veg.Image = Nothing : pbx_left_soil.Image = Nothing
        Call Me.Refresh()
    End Sub

    Private Sub cbn_execute_Click(sender As Object, e As EventArgs) Handles cbn_execute.Click
        Dim t1 As Date = Now

        eraseImage()
        ' Here the script receives the image's folder, not a single file.
        Dim targetF As String = My.Computer.FileSystem.GetParentPath(Trim(tbx_image.Text))
        Dim tmpfolder As String = My.Computer.FileSystem.CombinePath(targetF, m_tmpFolderPath)
        If Not My.Computer.FileSystem.DirectoryExists(tmpfolder) Then
            My.Computer.FileSystem.CreateDirectory(tmpfolder)
        End If
        Dim incL As Integer = Convert.ToInt32(NUD_incl.Value)
        Dim lowH As Integer = Convert.ToInt32(NUD_lowVeg.Value) : Dim higH As Integer = Convert.ToInt32(NUD_highVeg.Value)
        Dim lowV As Integer = Convert.ToInt32(NUD_lowV.Value) : Dim higV As Integer = Convert.ToInt32(NUD_highV.Value)
        Dim d As String = " "
        Dim qt As String = ControlChars.Quote
        Dim keepFlg As String
        If chk_keep.Checked = True Then keepFlg = "KEEP" Else keepFlg = "ERASE"
        ' Each threshold is followed by a fixed pair, e.g. 10 40 0 0 90 255 255 30 0 0 255 255 255
        ' KEEP, and the last token tells the script whether to keep the temporary files.
        Dim arg As String = qt & targetF & qt & d & incL & d & lowH & d & "0 0" & d & higH & d & "255 255" & d & lowV & d & "0 0" & d & higV & d & "255 255" & d & keepFlg

        Dim psi As ProcessStartInfo = New ProcessStartInfo() With {.FileName = "cmd", .Arguments = "/c " & qt & createBatchFile("evalVRimage.py", arg) & qt, .CreateNoWindow = True, .UseShellExecute = False}
        Dim p As Process = Process.Start(psi)
        p.WaitForExit()
        My.Computer.FileSystem.DeleteFile(m_batFile)
        If chk_keep.Checked = False Then
            My.Computer.FileSystem.DeleteDirectory(tmpfolder, FileIO.DeleteDirectoryOption.DeleteAllContents)
        End If

        Dim t2 As Date = Now
        ' DateDiff counts whole second boundaries crossed between the two times, so a run shorter
        ' than a second can show 0.
        Dim ts As Integer = DateDiff(DateInterval.Second, t1, t2)
        MsgBox("終了しました。" & vbCrLf & ts.ToString & "秒経過")
    End Sub

    Private Sub pbx_fore_Click(sender As Object, e As EventArgs) Handles pbx_fore.Click

    End Sub

    ''' <summary>
    ''' Handles clicks on the four direction boxes and reports hue, saturation and brightness of the
    ''' image pixel under the cursor.
    ''' </summary>
    Private Sub getPixelValue(sender As Object, e As MouseEventArgs) Handles pbx_fore.MouseClick, pbx_right.MouseClick, pbx_rear.MouseClick, pbx_left.MouseClick
        Dim pict As PictureBox = CType(sender, PictureBox)
        If pict.Image Is Nothing Then Exit Sub

        ' A Bitmap copy supplies GetPixel, whatever Image type the box holds, and is disposed as
        ' soon as the pixel is read.
        Dim img As New Bitmap(pict.Image)

        ' Scales the click from box size to image size, e.g. a click at 125 in a 250-wide box on a
        ' 1000-wide image maps to 500.
        ' Integer division rounds down, so a click at the right or bottom edge stays inside the image.
        Dim relativeY As Integer = img.Height * e.Y \ pict.Height
        Dim relativeX As Integer = img.Width * e.X \ pict.Width

        Dim pcolor As Color = img.GetPixel(relativeX, relativeY)
        img.Dispose()
        ' GetHue is in degrees 0–360; saturation and brightness are 0–1 and scaled to 0–255, and
        ' assigning to Integer rounds, e.g. 0.5 gives 127.5, stored as 128.
        Dim Hue As Integer = pcolor.GetHue()
        Dim Sat As Integer = 255 * pcolor.GetSaturation()
        Dim Val As Integer = 255 * pcolor.GetBrightness()
        MsgBox(Hue & ", " & Sat & ", " & Val)

    End Sub
End Class
