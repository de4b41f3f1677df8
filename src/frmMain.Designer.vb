Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    Friend WithEvents btnGo As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblPhotoSize0 As System.Windows.Forms.Label
    Friend WithEvents txtPhotoSize0 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblPhotoSize1 As System.Windows.Forms.Label
    Friend WithEvents lblPhotoSize2T As System.Windows.Forms.Label
    Friend WithEvents lblPhotoSize2 As System.Windows.Forms.Label
    Friend WithEvents txtPhotoSize1 As System.Windows.Forms.TextBox
    Friend WithEvents txtPhotoSize2T As System.Windows.Forms.TextBox
    Friend WithEvents txtPhotoSize2 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents txtCSVpath As System.Windows.Forms.TextBox
    Friend WithEvents txtPhotospath As System.Windows.Forms.TextBox
    Friend WithEvents txtThumbnailspath As System.Windows.Forms.TextBox
    Friend WithEvents btnCSVpath As System.Windows.Forms.Button
    Friend WithEvents btnPhotospath As System.Windows.Forms.Button
    Friend WithEvents btnThumbnailspath As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents chkRecDimensions As System.Windows.Forms.CheckBox
    Friend WithEvents txtMessageBox As System.Windows.Forms.RichTextBox
    Friend WithEvents DemoProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents ProgressLabel As System.Windows.Forms.Label
    Friend WithEvents lblFinished As System.Windows.Forms.Label
    Friend WithEvents txtPhotoSize0h As System.Windows.Forms.TextBox
    Friend WithEvents txtPhotoSize2h As System.Windows.Forms.TextBox
    Friend WithEvents txtPhotoSize2Th As System.Windows.Forms.TextBox
    Friend WithEvents txtPhotoSize1h As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents chkAspectRatio As System.Windows.Forms.CheckBox
    Friend WithEvents txtJPEGQuality As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.btnGo = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtCSVpath = New System.Windows.Forms.TextBox
        Me.txtPhotospath = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.btnCSVpath = New System.Windows.Forms.Button
        Me.btnPhotospath = New System.Windows.Forms.Button
        Me.lblPhotoSize0 = New System.Windows.Forms.Label
        Me.txtPhotoSize0 = New System.Windows.Forms.TextBox
        Me.btnThumbnailspath = New System.Windows.Forms.Button
        Me.txtThumbnailspath = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.chkAspectRatio = New System.Windows.Forms.CheckBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.chkRecDimensions = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblPhotoSize1 = New System.Windows.Forms.Label
        Me.txtPhotoSize1 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.lblPhotoSize2T = New System.Windows.Forms.Label
        Me.txtPhotoSize2T = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.lblPhotoSize2 = New System.Windows.Forms.Label
        Me.txtPhotoSize2 = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtPhotoSize0h = New System.Windows.Forms.TextBox
        Me.txtPhotoSize2h = New System.Windows.Forms.TextBox
        Me.txtPhotoSize2Th = New System.Windows.Forms.TextBox
        Me.txtPhotoSize1h = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txtMessageBox = New System.Windows.Forms.RichTextBox
        Me.DemoProgressBar = New System.Windows.Forms.ProgressBar
        Me.ProgressLabel = New System.Windows.Forms.Label
        Me.lblFinished = New System.Windows.Forms.Label
        Me.txtJPEGQuality = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnGo
        '
        Me.btnGo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnGo.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGo.Image = CType(resources.GetObject("btnGo.Image"), System.Drawing.Image)
        Me.btnGo.Location = New System.Drawing.Point(24, 520)
        Me.btnGo.Name = "btnGo"
        Me.btnGo.Size = New System.Drawing.Size(128, 40)
        Me.btnGo.TabIndex = 10
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 120)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(136, 23)
        Me.Label2.TabIndex = 23
        Me.Label2.Text = "CSV File:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCSVpath
        '
        Me.txtCSVpath.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCSVpath.Location = New System.Drawing.Point(160, 121)
        Me.txtCSVpath.Name = "txtCSVpath"
        Me.txtCSVpath.Size = New System.Drawing.Size(350, 20)
        Me.txtCSVpath.TabIndex = 24
        Me.txtCSVpath.Tag = "Enter the diretcory csv file here"
        '
        'txtPhotospath
        '
        Me.txtPhotospath.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPhotospath.Location = New System.Drawing.Point(160, 144)
        Me.txtPhotospath.Name = "txtPhotospath"
        Me.txtPhotospath.Size = New System.Drawing.Size(350, 20)
        Me.txtPhotospath.TabIndex = 26
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(16, 143)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(136, 23)
        Me.Label3.TabIndex = 25
        Me.Label3.Text = "Photos Directory:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnCSVpath
        '
        Me.btnCSVpath.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCSVpath.Location = New System.Drawing.Point(512, 121)
        Me.btnCSVpath.Name = "btnCSVpath"
        Me.btnCSVpath.Size = New System.Drawing.Size(24, 20)
        Me.btnCSVpath.TabIndex = 28
        Me.btnCSVpath.Text = "..."
        '
        'btnPhotospath
        '
        Me.btnPhotospath.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPhotospath.Location = New System.Drawing.Point(512, 144)
        Me.btnPhotospath.Name = "btnPhotospath"
        Me.btnPhotospath.Size = New System.Drawing.Size(24, 20)
        Me.btnPhotospath.TabIndex = 29
        Me.btnPhotospath.Text = "..."
        '
        'lblPhotoSize0
        '
        Me.lblPhotoSize0.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPhotoSize0.Location = New System.Drawing.Point(16, 58)
        Me.lblPhotoSize0.Name = "lblPhotoSize0"
        Me.lblPhotoSize0.Size = New System.Drawing.Size(88, 16)
        Me.lblPhotoSize0.TabIndex = 30
        Me.lblPhotoSize0.Tag = "This size is used for the shopping cart images and the related products images."
        Me.lblPhotoSize0.Text = "Photo Size 0:"
        Me.lblPhotoSize0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPhotoSize0
        '
        Me.txtPhotoSize0.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPhotoSize0.Location = New System.Drawing.Point(120, 56)
        Me.txtPhotoSize0.Name = "txtPhotoSize0"
        Me.txtPhotoSize0.Size = New System.Drawing.Size(32, 20)
        Me.txtPhotoSize0.TabIndex = 31
        Me.txtPhotoSize0.Text = "50"
        Me.txtPhotoSize0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnThumbnailspath
        '
        Me.btnThumbnailspath.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnThumbnailspath.Location = New System.Drawing.Point(512, 168)
        Me.btnThumbnailspath.Name = "btnThumbnailspath"
        Me.btnThumbnailspath.Size = New System.Drawing.Size(24, 20)
        Me.btnThumbnailspath.TabIndex = 35
        Me.btnThumbnailspath.Text = "..."
        '
        'txtThumbnailspath
        '
        Me.txtThumbnailspath.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtThumbnailspath.Location = New System.Drawing.Point(160, 168)
        Me.txtThumbnailspath.Name = "txtThumbnailspath"
        Me.txtThumbnailspath.Size = New System.Drawing.Size(350, 20)
        Me.txtThumbnailspath.TabIndex = 34
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(16, 167)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(136, 23)
        Me.Label4.TabIndex = 33
        Me.Label4.Text = "Thumbnails Directory:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkAspectRatio)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.chkRecDimensions)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.lblPhotoSize0)
        Me.GroupBox1.Controls.Add(Me.txtPhotoSize0)
        Me.GroupBox1.Controls.Add(Me.lblPhotoSize1)
        Me.GroupBox1.Controls.Add(Me.txtPhotoSize1)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.lblPhotoSize2T)
        Me.GroupBox1.Controls.Add(Me.txtPhotoSize2T)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.lblPhotoSize2)
        Me.GroupBox1.Controls.Add(Me.txtPhotoSize2)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.txtPhotoSize0h)
        Me.GroupBox1.Controls.Add(Me.txtPhotoSize2h)
        Me.GroupBox1.Controls.Add(Me.txtPhotoSize2Th)
        Me.GroupBox1.Controls.Add(Me.txtPhotoSize1h)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Location = New System.Drawing.Point(24, 224)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(256, 232)
        Me.GroupBox1.TabIndex = 36
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Thumbnail Dimensions"
        '
        'chkAspectRatio
        '
        Me.chkAspectRatio.Checked = True
        Me.chkAspectRatio.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAspectRatio.Location = New System.Drawing.Point(120, 160)
        Me.chkAspectRatio.Name = "chkAspectRatio"
        Me.chkAspectRatio.Size = New System.Drawing.Size(120, 16)
        Me.chkAspectRatio.TabIndex = 35
        Me.chkAspectRatio.Text = "Keep Aspect Ratio"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(168, 32)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(16, 16)
        Me.Label5.TabIndex = 34
        Me.Label5.Text = "H"
        '
        'chkRecDimensions
        '
        Me.chkRecDimensions.Location = New System.Drawing.Point(24, 208)
        Me.chkRecDimensions.Name = "chkRecDimensions"
        Me.chkRecDimensions.Size = New System.Drawing.Size(192, 16)
        Me.chkRecDimensions.TabIndex = 33
        Me.chkRecDimensions.Text = "Use Recommended Dimensions"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.Location = New System.Drawing.Point(200, 58)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 16)
        Me.Label1.TabIndex = 32
        Me.Label1.Tag = "This size is used for the shopping cart images and the related products images."
        Me.Label1.Text = "pixels"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPhotoSize1
        '
        Me.lblPhotoSize1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPhotoSize1.Location = New System.Drawing.Point(16, 82)
        Me.lblPhotoSize1.Name = "lblPhotoSize1"
        Me.lblPhotoSize1.Size = New System.Drawing.Size(88, 16)
        Me.lblPhotoSize1.TabIndex = 30
        Me.lblPhotoSize1.Tag = "This size is used for the category thumbnail images."
        Me.lblPhotoSize1.Text = "Photo Size 1:"
        Me.lblPhotoSize1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPhotoSize1
        '
        Me.txtPhotoSize1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPhotoSize1.Location = New System.Drawing.Point(120, 80)
        Me.txtPhotoSize1.Name = "txtPhotoSize1"
        Me.txtPhotoSize1.Size = New System.Drawing.Size(32, 20)
        Me.txtPhotoSize1.TabIndex = 31
        Me.txtPhotoSize1.Text = "100"
        Me.txtPhotoSize1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.Location = New System.Drawing.Point(200, 82)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 16)
        Me.Label6.TabIndex = 32
        Me.Label6.Tag = "This size is used for the category thumbnail images."
        Me.Label6.Text = "pixels"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPhotoSize2T
        '
        Me.lblPhotoSize2T.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPhotoSize2T.Location = New System.Drawing.Point(16, 106)
        Me.lblPhotoSize2T.Name = "lblPhotoSize2T"
        Me.lblPhotoSize2T.Size = New System.Drawing.Size(88, 16)
        Me.lblPhotoSize2T.TabIndex = 30
        Me.lblPhotoSize2T.Tag = "This size is used for the product details image."
        Me.lblPhotoSize2T.Text = "Photo Size 2T:"
        Me.lblPhotoSize2T.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPhotoSize2T
        '
        Me.txtPhotoSize2T.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPhotoSize2T.Location = New System.Drawing.Point(120, 104)
        Me.txtPhotoSize2T.Name = "txtPhotoSize2T"
        Me.txtPhotoSize2T.Size = New System.Drawing.Size(32, 20)
        Me.txtPhotoSize2T.TabIndex = 31
        Me.txtPhotoSize2T.Text = "150"
        Me.txtPhotoSize2T.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.Location = New System.Drawing.Point(200, 106)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(40, 16)
        Me.Label8.TabIndex = 32
        Me.Label8.Tag = "This size is used for the product details image."
        Me.Label8.Text = "pixels"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPhotoSize2
        '
        Me.lblPhotoSize2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPhotoSize2.Location = New System.Drawing.Point(16, 130)
        Me.lblPhotoSize2.Name = "lblPhotoSize2"
        Me.lblPhotoSize2.Size = New System.Drawing.Size(88, 16)
        Me.lblPhotoSize2.TabIndex = 30
        Me.lblPhotoSize2.Tag = "This size is used for the larger photo image."
        Me.lblPhotoSize2.Text = "Photo Size 2:"
        Me.lblPhotoSize2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPhotoSize2
        '
        Me.txtPhotoSize2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPhotoSize2.Location = New System.Drawing.Point(120, 128)
        Me.txtPhotoSize2.Name = "txtPhotoSize2"
        Me.txtPhotoSize2.Size = New System.Drawing.Size(32, 20)
        Me.txtPhotoSize2.TabIndex = 31
        Me.txtPhotoSize2.Text = "500"
        Me.txtPhotoSize2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.Location = New System.Drawing.Point(200, 130)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(40, 16)
        Me.Label10.TabIndex = 32
        Me.Label10.Tag = "This size is used for the larger photo image."
        Me.Label10.Text = "pixels"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPhotoSize0h
        '
        Me.txtPhotoSize0h.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPhotoSize0h.Location = New System.Drawing.Point(160, 56)
        Me.txtPhotoSize0h.Name = "txtPhotoSize0h"
        Me.txtPhotoSize0h.Size = New System.Drawing.Size(32, 20)
        Me.txtPhotoSize0h.TabIndex = 31
        Me.txtPhotoSize0h.Text = "50"
        Me.txtPhotoSize0h.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPhotoSize2h
        '
        Me.txtPhotoSize2h.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPhotoSize2h.Location = New System.Drawing.Point(160, 128)
        Me.txtPhotoSize2h.Name = "txtPhotoSize2h"
        Me.txtPhotoSize2h.Size = New System.Drawing.Size(32, 20)
        Me.txtPhotoSize2h.TabIndex = 31
        Me.txtPhotoSize2h.Text = "500"
        Me.txtPhotoSize2h.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPhotoSize2Th
        '
        Me.txtPhotoSize2Th.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPhotoSize2Th.Location = New System.Drawing.Point(160, 104)
        Me.txtPhotoSize2Th.Name = "txtPhotoSize2Th"
        Me.txtPhotoSize2Th.Size = New System.Drawing.Size(32, 20)
        Me.txtPhotoSize2Th.TabIndex = 31
        Me.txtPhotoSize2Th.Text = "150"
        Me.txtPhotoSize2Th.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPhotoSize1h
        '
        Me.txtPhotoSize1h.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPhotoSize1h.Location = New System.Drawing.Point(160, 80)
        Me.txtPhotoSize1h.Name = "txtPhotoSize1h"
        Me.txtPhotoSize1h.Size = New System.Drawing.Size(32, 20)
        Me.txtPhotoSize1h.TabIndex = 31
        Me.txtPhotoSize1h.Text = "100"
        Me.txtPhotoSize1h.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(128, 32)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(16, 16)
        Me.Label7.TabIndex = 34
        Me.Label7.Text = "W"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(16, 8)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(520, 96)
        Me.PictureBox1.TabIndex = 37
        Me.PictureBox1.TabStop = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.DefaultExt = "csv"
        Me.OpenFileDialog1.InitialDirectory = "c:"
        Me.OpenFileDialog1.RestoreDirectory = True
        Me.OpenFileDialog1.Title = "Open File From:"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtMessageBox)
        Me.GroupBox2.Location = New System.Drawing.Point(320, 224)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(208, 232)
        Me.GroupBox2.TabIndex = 38
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Message Log"
        '
        'txtMessageBox
        '
        Me.txtMessageBox.AccessibleRole = System.Windows.Forms.AccessibleRole.TitleBar
        Me.txtMessageBox.Location = New System.Drawing.Point(8, 24)
        Me.txtMessageBox.Name = "txtMessageBox"
        Me.txtMessageBox.Size = New System.Drawing.Size(192, 200)
        Me.txtMessageBox.TabIndex = 0
        Me.txtMessageBox.Text = ""
        '
        'DemoProgressBar
        '
        Me.DemoProgressBar.Location = New System.Drawing.Point(320, 472)
        Me.DemoProgressBar.Name = "DemoProgressBar"
        Me.DemoProgressBar.Size = New System.Drawing.Size(208, 23)
        Me.DemoProgressBar.TabIndex = 39
        '
        'ProgressLabel
        '
        Me.ProgressLabel.ForeColor = System.Drawing.Color.Blue
        Me.ProgressLabel.Location = New System.Drawing.Point(320, 496)
        Me.ProgressLabel.Name = "ProgressLabel"
        Me.ProgressLabel.Size = New System.Drawing.Size(208, 23)
        Me.ProgressLabel.TabIndex = 40
        Me.ProgressLabel.Text = "0% Done"
        Me.ProgressLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblFinished
        '
        Me.lblFinished.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFinished.Location = New System.Drawing.Point(320, 528)
        Me.lblFinished.Name = "lblFinished"
        Me.lblFinished.Size = New System.Drawing.Size(208, 40)
        Me.lblFinished.TabIndex = 41
        Me.lblFinished.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtJPEGQuality
        '
        Me.txtJPEGQuality.Location = New System.Drawing.Point(112, 480)
        Me.txtJPEGQuality.Name = "txtJPEGQuality"
        Me.txtJPEGQuality.Size = New System.Drawing.Size(56, 20)
        Me.txtJPEGQuality.TabIndex = 42
        Me.txtJPEGQuality.Text = "60"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(24, 479)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(80, 23)
        Me.Label9.TabIndex = 43
        Me.Label9.Text = "JPEG Quality:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Maroon
        Me.Button1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button1.Location = New System.Drawing.Point(184, 520)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(130, 40)
        Me.Button1.TabIndex = 44
        Me.Button1.Text = "Stop"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'frmMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(552, 573)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txtJPEGQuality)
        Me.Controls.Add(Me.lblFinished)
        Me.Controls.Add(Me.ProgressLabel)
        Me.Controls.Add(Me.DemoProgressBar)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnThumbnailspath)
        Me.Controls.Add(Me.txtThumbnailspath)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.btnPhotospath)
        Me.Controls.Add(Me.btnCSVpath)
        Me.Controls.Add(Me.txtPhotospath)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtCSVpath)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnGo)
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frmMain"
        Me.Text = "Volusion Thumbnail Generator v1.0.2"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
