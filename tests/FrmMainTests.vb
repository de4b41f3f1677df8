' WinForms is single-threaded: the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives frmMain as a user would, each test in its own temporary folder set as the current
''' folder, where the form keeps its settings file.
''' </summary>
Public Class FrmMainTests
    Implements IDisposable

    ''' <summary>
    ''' Captured at construction, before the constructor changes the current folder, so that Dispose
    ''' can return to it.
    ''' </summary>
    Dim oldFolder As String = Directory.GetCurrentDirectory()
    ''' <summary>
    ''' A random name under the temp path keeps each test's files apart from other runs.
    ''' </summary>
    Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Dim form As frmMain

    ''' <summary>
    ''' The photos/sub folder lets MakePhoto save names like "sub/b.jpg". Making the test folder
    ''' current makes ShowForm's relative "list.csv" and the form's settings file land inside it.
    ''' </summary>
    Public Sub New()
        Directory.CreateDirectory(Path.Combine(folder, "photos", "sub"))
        Directory.CreateDirectory(Path.Combine(folder, "thumbs"))
        Directory.SetCurrentDirectory(folder)
    End Sub

    ''' <summary>
    ''' The form is closed and the old current folder restored before the test folder and all its
    ''' files are deleted recursively.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        If form IsNot Nothing Then form.Close()
        Directory.SetCurrentDirectory(oldFolder)
        Directory.Delete(folder, True)
    End Sub

    ''' <summary>
    ''' Saves a blank JPEG. Only its pixel size matters to the tests, and the name may include a
    ''' subfolder under photos.
    ''' </summary>
    Private Sub MakePhoto(ByVal name As String, ByVal width As Integer, ByVal height As Integer)
        Using photo As New Bitmap(width, height)
            photo.Save(Path.Combine(folder, "photos", name), Imaging.ImageFormat.Jpeg)
        End Using
    End Sub

    ''' <summary>
    ''' Shows a form pointed at a CSV of the given lines, the photos folder and the thumbnails
    ''' folder, with the given widths for sizes 0, 1, 2T and 2.
    ''' </summary>
    Private Sub ShowForm(ByVal widths As String(), ByVal ParamArray csvLines As String())
        ' This relative path resolves into the test folder. Each line pairs a code with a photo
        ' path relative to the photos folder.
        File.WriteAllLines("list.csv", csvLines)
        form = New frmMain
        form.Show()
        form.txtCSVpath.Text = Path.Combine(folder, "list.csv")
        form.txtPhotospath.Text = Path.Combine(folder, "photos")
        form.txtThumbnailspath.Text = Path.Combine(folder, "thumbs")
        form.txtPhotoSize0.Text = widths(0)
        form.txtPhotoSize1.Text = widths(1)
        form.txtPhotoSize2T.Text = widths(2)
        form.txtPhotoSize2.Text = widths(3)
    End Sub

    ''' <summary>
    ''' Disposing the image releases the file lock that Image.FromFile holds, so Dispose can delete
    ''' the folder.
    ''' </summary>
    Private Function ThumbSize(ByVal name As String) As Size
        Using thumb As Image = Image.FromFile(Path.Combine(folder, "thumbs", name))
            Return thumb.Size
        End Using
    End Function

    ''' <summary>
    ''' Sorting fixes the order, whatever order GetFiles returns.
    ''' </summary>
    Private Function Thumbs() As String()
        Return Directory.GetFiles("thumbs").Select(Function(f) Path.GetFileName(f)).OrderBy(Function(f) f).ToArray()
    End Function

    <Fact>
    Public Sub GoKeepingAspectRatioWritesEachSizeThatFitsAndLogsMissingPhotos()
        ' Worked sizes for a.jpg (1200x800): a width of 50 gives a height of 800*50/1200, which
        ' truncates to 33. Width 150 gives 100 and width 500 gives 333. Width 0 writes no file.
        ' For b.jpg (300x450), width 500 is wider than the photo, so no file is written for that
        ' size.
        MakePhoto("a.jpg", 1200, 800)
        MakePhoto("sub/b.jpg", 300, 450)
        ' The code "AB/12" becomes the file prefix AB12, without the slash.
        ShowForm({"50", "0", "150", "500"}, "AB/12,a.jpg", "CD34,sub/b.jpg", "EF56,missing.jpg")

        form.btnGo.PerformClick()

        Assert.Equal({"AB12-0.jpg", "AB12-2.jpg", "AB12-2T.jpg", "CD34-0.jpg", "CD34-2T.jpg"}, Thumbs())
        Assert.Equal(New Size(50, 33), ThumbSize("AB12-0.jpg"))
        Assert.Equal(New Size(150, 100), ThumbSize("AB12-2T.jpg"))
        Assert.Equal(New Size(500, 333), ThumbSize("AB12-2.jpg"))
        Assert.Equal(New Size(150, 225), ThumbSize("CD34-2T.jpg"))
        ' Blank lines are dropped before comparing. missing.jpg is logged three times, once for
        ' each of the three nonzero widths.
        Assert.Equal({"Saved File: AB12-0.jpg", "Saved File: AB12-2T.jpg", "Saved File: AB12-2.jpg",
                      "Saved File: CD34-0.jpg", "Saved File: CD34-2T.jpg", "Could not open: missing.jpg",
                      "Could not open: missing.jpg", "Could not open: missing.jpg"},
                     form.txtMessageBox.Lines.Where(Function(l) l <> "").ToArray())
        Assert.Equal("Thumbnails Have Been Generated", form.lblFinished.Text)
        Assert.Equal("100% Done", form.ProgressLabel.Text)
    End Sub

    <Fact>
    Public Sub GoWithoutAspectRatioTakesTheHeightBoxes()
        MakePhoto("a.jpg", 1200, 800)
        ShowForm({"50", "0", "150", "0"}, "AB12,a.jpg")

        ' Unchecking the box enables the height boxes. Heights 40 and 60 replace the proportional
        ' 33 and 100.
        form.chkAspectRatio.Checked = False
        Assert.True(form.txtPhotoSize0h.Enabled And form.txtPhotoSize1h.Enabled And form.txtPhotoSize2Th.Enabled And form.txtPhotoSize2h.Enabled)
        form.txtPhotoSize0h.Text = "40"
        form.txtPhotoSize2Th.Text = "60"
        form.btnGo.PerformClick()

        Assert.Equal(New Size(50, 40), ThumbSize("AB12-0.jpg"))
        Assert.Equal(New Size(150, 60), ThumbSize("AB12-2T.jpg"))
    End Sub

    <Fact>
    Public Sub StopFinishesTheCurrentRowAndWritesNoMore()
        MakePhoto("a.jpg", 400, 400)
        ShowForm({"50", "100", "0", "0"}, "AB12,a.jpg", "CD34,a.jpg", "EF56,a.jpg")
        ' The handler presses Button1 as soon as the first message appears. The AB12 row still
        ' finishes both of its nonzero sizes, and no later row is written.
        AddHandler form.txtMessageBox.TextChanged,
            Sub()
                If form.txtMessageBox.Text <> "" Then form.Button1.PerformClick()
            End Sub

        form.btnGo.PerformClick()

        Assert.Equal({"AB12-0.jpg", "AB12-1.jpg"}, Thumbs())
        Assert.Equal("Cancelled Thumbnail Generation", form.lblFinished.Text)
    End Sub

    <Fact>
    Public Sub RecommendedDimensionsFillTheWidthsOnly()
        ShowForm({"1", "2", "3", "4"})
        ' Checking the box must leave this typed height of 7 as it is.
        form.txtPhotoSize0h.Text = "7"

        form.chkRecDimensions.Checked = True

        Assert.Equal({"50", "100", "150", "500"}, {form.txtPhotoSize0.Text, form.txtPhotoSize1.Text, form.txtPhotoSize2T.Text, form.txtPhotoSize2.Text})
        Assert.Equal({"7", "100", "150", "500"}, {form.txtPhotoSize0h.Text, form.txtPhotoSize1h.Text, form.txtPhotoSize2Th.Text, form.txtPhotoSize2h.Text})
    End Sub

    <Fact>
    Public Sub SettingsComeBackAtTheNextStartAndAnEmptyQualityAsSixty()
        ShowForm({"11", "22", "33", "44"})
        ' The value contains "=". ConfigOpt splits each line at the first "=", so the value comes
        ' back intact.
        form.txtCSVpath.Text = "a=b.csv"
        form.txtJPEGQuality.Text = ""
        ' Closing the form stores the settings. The new form reads them back from the current
        ' folder.
        form.Close()

        form = New frmMain
        form.Show()

        Assert.Equal({"a=b.csv", Path.Combine(folder, "photos"), Path.Combine(folder, "thumbs"), "11", "22", "33", "44", "60"},
                     {form.txtCSVpath.Text, form.txtPhotospath.Text, form.txtThumbnailspath.Text, form.txtPhotoSize0.Text,
                      form.txtPhotoSize1.Text, form.txtPhotoSize2T.Text, form.txtPhotoSize2.Text, form.txtJPEGQuality.Text})
    End Sub
End Class
