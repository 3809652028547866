<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class Form1Tests

    Private Shared ReadOnly Green As Color = Color.FromArgb(40, 160, 40)

    ' Runs the action while a timer on this thread reads and closes the message box it opens.
    Private Shared Function MessageOf(action As Action) As String
        ' Stays Nothing when no message box opens before the action returns, which is what the
        ' right-view click check relies on.
        Dim text As String = Nothing
        Using timer As New Timer() With {.Interval = 100}
            ' Tick can fire while the action is still running only because the message box's modal
            ' loop keeps pumping this thread's messages; the box is found by its type name and its
            ' text read from a non-public field.
            AddHandler timer.Tick, Sub()
                                       For Each f As Form In Application.OpenForms
                                           If f.GetType().Name = "MessageBoxForm" Then
                                               text = f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f)
                                               f.Close()
                                               Exit For
                                           End If
                                       Next
                                   End Sub
            timer.Start()
            action()
        End Using
        Return text
    End Function

    Private Shared Function NewFolder() As String
        ' The "N" format gives 32 hex digits without hyphens, so each call makes a fresh, unique
        ' folder under the temp path.
        Return Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "taro.yamada" & Guid.NewGuid().ToString("N"))).FullName
    End Function

    ' A 2:1 photo: sky above; below, green ahead (the middle half of the width) and dark grey behind.
    Private Shared Function DrawPhoto(folder As String, name As String, allGreen As Boolean) As String
        Dim file As String = Path.Combine(folder, name)
        ' Saved as JPEG, so colours come back only approximately, which is why the tests below
        ' compare against thresholds rather than exact values.
        Using bmp As New Bitmap(400, 200), g As Graphics = Graphics.FromImage(bmp)
            ' With allGreen the whole 400x200 image stays one green; otherwise the top 100 rows
            ' keep the sky colour.
            g.Clear(If(allGreen, Green, Color.FromArgb(120, 180, 230)))
            If Not allGreen Then
                g.FillRectangle(New SolidBrush(Color.FromArgb(60, 60, 60)), 0, 100, 400, 100)
                g.FillRectangle(New SolidBrush(Green), 100, 100, 200, 100)
            End If
            bmp.Save(file, Imaging.ImageFormat.Jpeg)
        End Using
        Return file
    End Function

    Private Shared Function NewForm(photo As String) As Form1
        Dim form As New Form1()
        ' Shown before the path is set, so the form's controls exist when tests click its buttons.
        form.Show()
        form.tbx_image.Text = photo
        Return form
    End Function

    Private Shared Function Share(img As Image, pick As Func(Of Color, Boolean)) As Double
        Dim n As Integer = 0
        ' Works on a new Bitmap copy so GetPixel is read from it; on the 400x200 photos the
        ' divisor is 80000 pixels.
        Using bmp As New Bitmap(img)
            For y As Integer = 0 To bmp.Height - 1
                For x As Integer = 0 To bmp.Width - 1
                    If pick(bmp.GetPixel(x, y)) Then n += 1
                Next
            Next
            Return n / (bmp.Width * bmp.Height)
        End Using
    End Function

    Private Shared Function IsBlack(c As Color) As Boolean
        ' CInt widens the first channel so the sum is computed as Integer; Byte plus Byte would
        ' stay Byte and overflow above 255.
        Return CInt(c.R) + c.G + c.B < 40
    End Function

    Private Shared Sub ClickOn(box As PictureBox)
        ' Invokes the protected OnMouseClick at (10, 10) so the box's MouseClick handlers run
        ' without real mouse input.
        GetType(Control).GetMethod("OnMouseClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(box, {New MouseEventArgs(MouseButtons.Left, 1, 10, 10, 0)})
    End Sub

    <Fact>
    Public Sub PhotoExifFillsPositionAndDate()
        Dim getExif As MethodInfo = GetType(Form1).GetMethod("getExif", BindingFlags.Instance Or BindingFlags.NonPublic)
        Using form As New Form1()
            getExif.Invoke(form, {Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data", "gps.jpg")})
            ' The expected DD values follow from DMS: 35 + 30/60 + 36/3600 = 35.51, and 139 +
            ' 45/60 + 9/3600 = 139.7525.
            Assert.Equal({"35.51000000", "35 30 36.00", "139.75250000", "139 45 09.00", "2024/05/06 07:08:09"},
                         {form.tbx_LatDD.Text, form.tbx_LatDMS.Text, form.tbx_LonDD.Text, form.tbx_LonDMS.Text, form.tbx_DateTime.Text})
            ' The same photo with the references S and W lies south and west.
            getExif.Invoke(form, {Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data", "gps_sw.jpg")})
            Assert.Equal({"-35.51000000", "-35 30 36.00", "-139.75250000", "-139 45 09.00"},
                         {form.tbx_LatDD.Text, form.tbx_LatDMS.Text, form.tbx_LonDD.Text, form.tbx_LonDMS.Text})
            ' A photo without those tags leaves zeros and no date.
            Dim folder As String = NewFolder()
            getExif.Invoke(form, {DrawPhoto(folder, "plain.jpg", True)})
            Assert.Equal({".00000000", "0 00 00.00", ".00000000", "0 00 00.00", ""},
                         {form.tbx_LatDD.Text, form.tbx_LatDMS.Text, form.tbx_LonDD.Text, form.tbx_LonDMS.Text, form.tbx_DateTime.Text})
            Directory.Delete(folder, True)
        End Using
    End Sub

    <Fact>
    Public Sub ClickOnViewShowsHsvOfPixel()
        Using form As New Form1(), bmp As New Bitmap(40, 40), g As Graphics = Graphics.FromImage(bmp)
            form.Show()
            g.Clear(Green)
            form.pbx_fore.Image = bmp
            ' The expected text is the message shown for the uniform Green pixel under the click.
            Assert.Equal("120, 153, 100", MessageOf(Sub() ClickOn(form.pbx_fore)))
            Assert.Null(MessageOf(Sub() ClickOn(form.pbx_right)))
        End Using
    End Sub

    <Fact>
    Public Sub ClipShowsFourViewsWithTheirMasks()
        Dim folder As String = NewFolder()
        Using form As Form1 = NewForm(DrawPhoto(folder, "p1.jpg", False))
            form.cbn_clip.PerformClick()
            Assert.All({form.pbx_fore, form.pbx_right, form.pbx_rear, form.pbx_left, form.pbx_fore_veg, form.pbx_fore_soil,
                        form.pbx_right_veg, form.pbx_right_soil, form.pbx_rear_veg, form.pbx_rear_soil, form.pbx_left_veg, form.pbx_left_soil},
                       Sub(box) Assert.NotNull(box.Image))
            ' The front view's vegetation mask should be mostly green, while the rear view, all
            ' dark grey, should have a mostly black vegetation mask and a soil mask that is less
            ' than half black.
            Assert.True(Share(form.pbx_fore_veg.Image, Function(c) c.G > 100 AndAlso c.R < 100) > 0.5)
            Assert.True(Share(form.pbx_rear_veg.Image, AddressOf IsBlack) > 0.5)
            Assert.True(Share(form.pbx_rear_soil.Image, AddressOf IsBlack) < 0.5)
            ' With chk_keep unchecked, neither a tmpfiles folder nor extract.bat remains next to
            ' the photo.
            Assert.False(Directory.Exists(Path.Combine(folder, "tmpfiles")))
            Assert.False(File.Exists(Path.Combine(folder, "extract.bat")))
            ' A user profile folder with a space in its name.
            Dim profile As String = Environment.GetEnvironmentVariable("USERPROFILE")
            ' USERPROFILE is process-wide, so the Finally restores it even if the clip throws.
            FileIO.FileSystem.CopyDirectory(profile, Path.Combine(folder, "taro yamada"))
            Environment.SetEnvironmentVariable("USERPROFILE", Path.Combine(folder, "taro yamada"))
            Try
                form.cbn_clip.PerformClick()
            Finally
                Environment.SetEnvironmentVariable("USERPROFILE", profile)
            End Try
            Assert.NotNull(form.pbx_left_soil.Image)
            form.chk_keep.Checked = True
            form.cbn_clip.PerformClick()
            ' With chk_keep checked, twelve files are kept, the same count as the picture boxes
            ' checked above.
            Assert.Equal(12, Directory.GetFiles(Path.Combine(folder, "tmpfiles")).Length)
        End Using
        Directory.Delete(folder, True)
    End Sub

    <Fact>
    Public Sub EvaluateWritesResultCsvForEveryPhoto()
        Dim folder As String = NewFolder()
        Dim tmpfiles As String = Path.Combine(folder, "tmpfiles")
        Using form As Form1 = NewForm(DrawPhoto(folder, "p1.jpg", False))
            DrawPhoto(folder, "p2.jpg", True)
            form.chk_keep.Checked = True
            ' The action is passed to MessageOf so the closing message box is read and dismissed
            ' instead of blocking the test.
            Assert.Contains("終了しました", MessageOf(AddressOf form.cbn_execute.PerformClick))
            ' Two photos leave 24 kept files, twelve per photo as in the clip test.
            Assert.Equal(24, Directory.GetFiles(tmpfiles).Length)
            ' Skip(1) drops the header line; the remaining eight rows are four per photo, p1's
            ' first.
            Dim rows As String()() = File.ReadAllLines(Path.Combine(folder, "result.csv")).Skip(1).Select(Function(line) line.Split(","c)).ToArray()
            Assert.Equal(8, rows.Length)
            Assert.Equal({"p1.jpg", "1"}, rows(0).Take(2))
            Assert.True(Val(rows(0)(2)) > 50)
            ' Val reads the leading number of each field; the third p1 row must exceed 50 in the
            ' fourth column.
            Assert.True(Val(rows(2)(3)) > 50)
            ' The all-green p2 gives exactly 100.00 and 0.00 in every one of its four rows.
            Assert.All(rows.Skip(4), Sub(row) Assert.Equal({"p2.jpg", "100.00", "0.00"}, {row(0), row(2), row(3)}))
            form.chk_keep.Checked = False
            MessageOf(AddressOf form.cbn_execute.PerformClick)
            ' Unchecking chk_keep and running again removes the tmpfiles folder left by the
            ' earlier run.
            Assert.False(Directory.Exists(tmpfiles))
        End Using
        Directory.Delete(folder, True)
    End Sub
End Class
