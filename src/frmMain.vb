' Reads a CSV of product codes and image file names and, for each row, writes resized JPEG copies
' of the named photo at up to four configured widths into an output folder. Paths, widths and JPEG
' quality are loaded from the option store when the form opens and written back when it closes. A
' Go click counts the CSV lines, then generateThumbnails fills csvArray through createCSVArray and
' calls generatePhoto once per enabled size for each row, stepping the progress bar after every
' row. Cancelling works through shared form fields: PerformProgressBarStep calls DoEvents, which
' lets the cancel button set the cancelled flag that the row loop checks before each row.
Imports System.IO
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Drawing.Text
Imports System.Math

Public Class frmMain
    Inherits System.Windows.Forms.Form

    Dim img As Bitmap
    Dim imgFormat As System.Drawing.Imaging.ImageFormat
    Dim csvFile As String
    ''' <summary>
    ''' ReDim takes upper bounds, so createCSVArray sizes this to numRows + 1 rows of three columns,
    ''' but only columns 0 (product code) and 1 (image file name) are filled.
    ''' </summary>
    Dim csvArray(,) As String
    Dim numberOfRows As Integer
    Dim progressBit As Double
    ''' <summary>
    ''' Running percentage shown on the bar; reset to zero by each Go click and raised by
    ''' progressBit after every row.
    ''' </summary>
    Dim progressCount As Double
    ''' <summary>
    ''' Reset by Go, set by Button1, and read by the row loop in generateThumbnails before each row.
    ''' </summary>
    Dim cancelled As Boolean = False
    Private WithEvents _Timer As New Timer()

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Text = "Volusion Thumbnail Generator 1.0.1"
        ' Options are read only after the store has been initialized with its file name.
        ConfigOpt.Initialize("VolusionThumbnailGen.cfg")
        txtCSVpath.Text = ConfigOpt.GetOption("CSVPath")
        txtPhotospath.Text = ConfigOpt.GetOption("PhotosPath")
        txtThumbnailspath.Text = ConfigOpt.GetOption("ThumbnailsPath")
        txtPhotoSize0.Text = ConfigOpt.GetOption("PhotoSize0")
        txtPhotoSize1.Text = ConfigOpt.GetOption("PhotoSize1")
        txtPhotoSize2T.Text = ConfigOpt.GetOption("PhotoSize2T")
        txtPhotoSize2.Text = ConfigOpt.GetOption("PhotoSize2")
        txtJPEGQuality.Text = ConfigOpt.GetOption("JPEGQuality")
        ' An empty stored quality becomes 60, since generatePhoto parses this box with
        ' Integer.Parse and would throw on empty text.
        If txtJPEGQuality.Text = "" Then
            txtJPEGQuality.Text = 60
        End If

        chkAspectRatio.Enabled = True

    End Sub

    Private Sub frmMain_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        ' Every box is written back even when empty; the height boxes are not among the saved
        ' options.
        ConfigOpt.SetOption("CSVPath", txtCSVpath.Text)
        ConfigOpt.SetOption("PhotosPath", txtPhotospath.Text)
        ConfigOpt.SetOption("ThumbnailsPath", txtThumbnailspath.Text)
        ConfigOpt.SetOption("PhotoSize0", txtPhotoSize0.Text)
        ConfigOpt.SetOption("PhotoSize1", txtPhotoSize1.Text)
        ConfigOpt.SetOption("PhotoSize2T", txtPhotoSize2T.Text)
        ConfigOpt.SetOption("PhotoSize2", txtPhotoSize2.Text)
        ConfigOpt.SetOption("JPEGQuality", txtJPEGQuality.Text)
        ConfigOpt.Store()
    End Sub

    ''' <summary>
    ''' Only the first two comma-separated fields are kept and extra fields are ignored. A line with
    ''' no comma, including a blank line, leaves strArray with one element, so strArray(1) throws.
    ''' Quotes are not handled, so a quoted comma still splits. Example on Windows:
    ''' "AB/1,img/ab.jpg" stores "AB\1" and "img\ab.jpg".
    ''' </summary>
    Private Sub createCSVArray(ByVal numRows As Integer)
        Dim strLine As String
        Dim strArray() As String
        Dim i As Integer

        'Open The CSV File for Reading
        Using R As StreamReader = File.OpenText(txtCSVpath.Text)
            'Set the array size of the CSV File based on the number of rows it contains
            ReDim csvArray(numRows, 2)

            'Read through the entire CSV and place the ProductCode in Column 0 and ImageFileName in Column 1
            i = 0
            While R.Peek <> -1
                strLine = R.ReadLine
                ' Forward slashes become the system's folder separator so image file names join the
                ' photos path. This also changes the product code, which generatePhoto later strips of
                ' both slash kinds.
                strLine = strLine.Replace("/", Path.DirectorySeparatorChar)
                strArray = Split(strLine, ",")
                csvArray(i, 0) = strArray(0)
                csvArray(i, 1) = strArray(1)
                i += 1
            End While
        End Using

    End Sub

    ''' <summary>
    ''' Counts lines as ReadLine sees them, so a final newline adds no extra row. Blank lines in the
    ''' middle are counted and then reach createCSVArray.
    ''' </summary>
    Public Function getRowsOfCSVFile() As Integer
        'Open The CSV File for Reading
        Dim R As StreamReader = File.OpenText(txtCSVpath.Text)
        Dim numRows As Integer

        'Count the Number of Rows in the CSV File
        numRows = 0
        While R.Peek <> -1
            R.ReadLine()
            numRows += 1
        End While
        R.Close()

        getRowsOfCSVFile = numRows
    End Function

    Private Sub RunImageTest()
        Dim img As Image

        img = Image.FromFile("C:\Documents and Settings\Bramevan Teldetia\Desktop\VolusionThumbGenTemplate\Photos\90048288-2.jpg")
        Debug.WriteLine("Image File Width: " & img.Width.ToString)
    End Sub

    Private Sub generateThumbnails()
        Dim i As Integer
        Dim lastRow As Integer

        ' The CSV is read three times per run: twice to count lines and once to load them.
        createCSVArray(getRowsOfCSVFile)
        ' With 5 lines lastRow is 4 and progressBit is 100 / 4 = 25.
        lastRow = getRowsOfCSVFile - 1
        ' Both operands are integers, but / yields a Double, so one line gives 100 / 0 = Infinity
        ' instead of an error. An empty file gives lastRow -1 and progressBit -100, and the loop
        ' below then never runs.
        progressBit = 100 / lastRow
        ' Avoid a progress step of zero
        If progressBit = 0 Then
            progressBit = 1
        End If

        ' A size box holding "0" skips that size. Any other text that is not an integer makes
        ' Integer.Parse throw, which ends the run with later rows unprocessed.
        For i = 0 To lastRow
            If cancelled = False Then
                ' Generate the various photos for each record in the CSV file
                If txtPhotoSize0.Text <> "0" Then
                    generatePhoto(Integer.Parse(txtPhotoSize0.Text), csvArray(i, 0), csvArray(i, 1), "0")
                End If
                If txtPhotoSize1.Text <> "0" Then
                    generatePhoto(Integer.Parse(txtPhotoSize1.Text), csvArray(i, 0), csvArray(i, 1), "1")
                End If
                If txtPhotoSize2T.Text <> "0" Then
                    generatePhoto(Integer.Parse(txtPhotoSize2T.Text), csvArray(i, 0), csvArray(i, 1), "2T")
                End If
                If txtPhotoSize2.Text <> "0" Then
                    generatePhoto(Integer.Parse(txtPhotoSize2.Text), csvArray(i, 0), csvArray(i, 1), "2")
                End If
                PerformProgressBarStep()
            Else
                ' Rows before the cancel keep their saved files; the remaining rows are left
                ' undone.
                Exit For
            End If
        Next i

        If cancelled = True Then
            lblFinished.Text = "Cancelled Thumbnail Generation"
        Else
            lblFinished.Text = "Thumbnails Have Been Generated"
        End If

    End Sub

    Private Sub btnGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGo.Click

        ' Clearing the flag first keeps a cancel from an earlier run from stopping this one at its
        ' first row.
        cancelled = False
        progressCount = 0
        txtMessageBox.Text = ""
        ProgressLabel.Text = ""
        DemoProgressBar.Value = 0
        lblFinished.Text = ""

        ' The run holds the UI thread until its first DoEvents, so these repaint the cleared
        ' controls at once.
        DemoProgressBar.Refresh()
        ProgressLabel.Refresh()
        lblFinished.Refresh()

        ' A missing or invalid CSV path makes File.OpenText throw here, before Go is disabled and
        ' before any file is written.
        numberOfRows = getRowsOfCSVFile()

        _Timer.Enabled = True
        _Timer.Start()

        ' Go stays off during the run: DoEvents lets clicks through between rows, and a second
        ' Go would start a run inside this one.
        btnGo.Enabled = False
        Try
            generateThumbnails()
        Finally
            btnGo.Enabled = True
        End Try

    End Sub

    ''' <summary>
    ''' pixels is the target width. photoSize is both the suffix of the output name and the key that
    ''' selects which height box to use.
    ''' </summary>
    Private Sub generatePhoto(ByVal pixels As Integer, ByVal productcode As String, ByVal photofilename As String, ByVal photoSize As String)
        Dim newPhotoPath As String
        Dim img As Image
        Dim resizedBitmap As Bitmap
        Dim thumbnailPath As String
        Dim pixwidth As Integer
        Dim pixheight As Integer
        ' New variables for Image Encoding for Enhanced Quality
        Dim ImageCodecInfos() As ImageCodecInfo
        Dim ImageCodecInfo_JPEG As ImageCodecInfo
        Dim ImageQualityEncoder As System.Drawing.Imaging.Encoder
        Dim ImageEncoderParameters As EncoderParameters

        newPhotoPath = txtPhotospath.Text
        pixwidth = pixels

        productcode = productcode.Trim  'Trim the string of any surrounding whitespace
        newPhotoPath = newPhotoPath & Path.DirectorySeparatorChar & photofilename

        If System.IO.File.Exists(newPhotoPath) Then

            img = Image.FromFile(newPhotoPath)

            ' Photos narrower than the target width are skipped without any message in the log.
            If pixwidth <= img.Width Then

                'Determine the PixHeight
                If chkAspectRatio.Checked = True Then
                    ' For a 1000x750 photo at width 150, 750 * 150 / 1000 = 112.5, and conversion
                    ' to Integer rounds to even, giving 112.
                    pixheight = ((img.Height * pixwidth) / img.Width)
                Else
                    ' With aspect ratio off, the height comes from the box that matches the size;
                    ' empty text makes CInt throw.
                    If photoSize = "0" Then
                        pixheight = CInt(txtPhotoSize0h.Text)
                    End If
                    If photoSize = "1" Then
                        pixheight = CInt(txtPhotoSize1h.Text)
                    End If
                    If photoSize = "2T" Then
                        pixheight = CInt(txtPhotoSize2Th.Text)
                    End If
                    If photoSize = "2" Then
                        pixheight = CInt(txtPhotoSize2h.Text)
                    End If
                End If

                ' Ensure enhanced image quality
                resizedBitmap = New Bitmap(pixwidth, pixheight)
                With Graphics.FromImage(resizedBitmap)
                    .InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
                    ' The whole source is stretched into the new bitmap, so a fixed height that
                    ' does not match the photo's proportions distorts it.
                    .DrawImage(img, New Rectangle(0, 0, resizedBitmap.Width, resizedBitmap.Height), 0, 0, img.Width, img.Height, GraphicsUnit.Pixel)
                    .Dispose()
                End With

                ' Find the Appropriate Image Encoder for enhanced quality JPEG images
                ImageCodecInfos = ImageCodecInfo.GetImageEncoders
                Dim j As Integer
                Dim maxj As Integer
                ' When more than one encoder reports the JPEG MIME type, the last one in the list
                ' is the one kept.
                maxj = ImageCodecInfos.GetUpperBound(0)
                For j = 0 To maxj
                    If ImageCodecInfos(j).MimeType = "image/jpeg" Then
                        ImageCodecInfo_JPEG = ImageCodecInfos(j)
                    End If
                Next

                ' Set Enhanced Image Quality
                ImageEncoderParameters = New EncoderParameters
                ' The parameterless EncoderParameters holds one slot, which carries the quality
                ' from the text box as a Long.
                ImageEncoderParameters.Param(0) = New EncoderParameter(System.Drawing.Imaging.Encoder.Quality, CLng(Integer.Parse(txtJPEGQuality.Text)))

                productcode = productcode.Replace("/", "")
                productcode = productcode.Replace("\", "")
                ' Example: code "AB\1" with size "2T" becomes the file AB1-2T.jpg in the
                ' thumbnails folder.
                thumbnailPath = txtThumbnailspath.Text & Path.DirectorySeparatorChar & productcode & "-" & photoSize & ".jpg"
                resizedBitmap.Save(thumbnailPath, ImageCodecInfo_JPEG, ImageEncoderParameters)
                resizedBitmap.Dispose()
                ImageEncoderParameters.Dispose()
                txtMessageBox.Text = txtMessageBox.Text & "Saved File: " & productcode & "-" & photoSize & ".jpg" & System.Environment.NewLine
                txtMessageBox.Refresh()
            End If
            ' Image.FromFile keeps the source file locked until the image is disposed, which
            ' happens here for both large and skipped photos.
            img.Dispose()
        Else
            ' The log names the file name as given in the CSV, not the full path that was tried.
            txtMessageBox.Text = txtMessageBox.Text & "Could not open: " & photofilename & System.Environment.NewLine
            txtMessageBox.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' The value shown is the count before this step is added. The bar keeps its default Maximum of
    ''' 100, so counts above 100 are not assigned to it directly. A one-line CSV has no step size
    ''' (100 / 0), so its only row shows 100.
    ''' </summary>
    Public Sub PerformProgressBarStep()

        If progressBit <= 100 And progressCount <= 100 Then
            DemoProgressBar.Value = CInt(progressCount)
            ProgressLabel.Text = DemoProgressBar.Value.ToString & "% Done"
        Else : DemoProgressBar.Value = 100
            ProgressLabel.Text = DemoProgressBar.Value.ToString & "% Done"
        End If
        ' For four rows the step is 33.33, so the bar shows 0, 33, 67 and then 100, since CInt
        ' rounds 99.99 up.
        progressCount = progressCount + progressBit

        ProgressLabel.Refresh()
        DemoProgressBar.Refresh()
        ' This is the only place in a run where queued events are handled, so a cancel click takes
        ' effect only between rows.
        System.Windows.Forms.Application.DoEvents()

    End Sub

    Private Sub Reduce(ByVal pixels As Double)
        img = New Bitmap(img, New Size(CInt(img.Size.Width * pixels), CInt(img.Size.Height * pixels)))
        Dim str As New IO.MemoryStream
        img.Save(str, System.Drawing.Imaging.ImageFormat.Jpeg)
        Dim s As String = (str.Length \ 1024).ToString + " Kb "

    End Sub

    'Snippet of Code to make a folder search dialog box
    Private Sub btnPhotospath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPhotospath.Click
        Dim dlg As New BrowseForFolder
        dlg.Description = "Select the folder containing the pictures to be reduced (input folder):"
        If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtPhotospath.Text = dlg.Path
        End If
    End Sub

    Private Sub btnThumbnailspath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnThumbnailspath.Click
        Dim dlg As New BrowseForFolder
        dlg.Description = "Select the target folder for the generated thumbnails (output folder):"
        If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtThumbnailspath.Text = dlg.Path
        End If
    End Sub

    Private Sub btnCSVpath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCSVpath.Click

        Try
            Dim fd As OpenFileDialog = OpenFileDialog1

            ' The first filter entry shows CSV files; the second shows all files.
            fd.Filter = "CSV files (*.csv)|*.csv|All files|*.*"

            If fd.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                txtCSVpath.Text = fd.FileName
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub chkRecDimensions_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRecDimensions.CheckedChanged
        ' Unchecking leaves the preset widths in place, and the height boxes are not changed.
        If chkRecDimensions.Checked Then
            txtPhotoSize0.Text = "50"
            txtPhotoSize1.Text = "100"
            txtPhotoSize2T.Text = "150"
            txtPhotoSize2.Text = "500"
        End If
    End Sub

    Private Sub chkAspectRatio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAspectRatio.CheckedChanged
        ' The height boxes matter only when aspect ratio is off, because only then does
        ' generatePhoto read them.
        If chkAspectRatio.Checked Then
            With Me
                .txtPhotoSize0h.Enabled = False
                .txtPhotoSize1h.Enabled = False
                .txtPhotoSize2Th.Enabled = False
                .txtPhotoSize2h.Enabled = False
            End With
        Else
            With Me
                .txtPhotoSize0h.Enabled = True
                .txtPhotoSize1h.Enabled = True
                .txtPhotoSize2Th.Enabled = True
                .txtPhotoSize2h.Enabled = True
            End With
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The loop sees the flag only before its next row, so every size of the current row is
        ' still written.
        cancelled = True
        Application.DoEvents()
    End Sub
End Class
