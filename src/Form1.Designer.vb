<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Combo_Modelos = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.FotosFichas = New System.Windows.Forms.ImageList(Me.components)
        Me.PictureBox_FotosFichas = New System.Windows.Forms.PictureBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.PhotoNumeroCabo = New System.Windows.Forms.Label
        Me.EsquemaFichasTop = New System.Windows.Forms.ImageList(Me.components)
        Me.PictureBoxCableSchematic = New System.Windows.Forms.PictureBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Pin1 = New System.Windows.Forms.Label
        Me.Pin2 = New System.Windows.Forms.Label
        Me.Pin3 = New System.Windows.Forms.Label
        Me.Pin6 = New System.Windows.Forms.Label
        Me.Pin5 = New System.Windows.Forms.Label
        Me.Pin4 = New System.Windows.Forms.Label
        Me.Pin7 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.TopView = New System.Windows.Forms.RadioButton
        Me.BottomView = New System.Windows.Forms.RadioButton
        Me.EsquemaFichasBottom = New System.Windows.Forms.ImageList(Me.components)
        Me.Label7 = New System.Windows.Forms.Label
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Text_Cable = New System.Windows.Forms.Label
        Me.PhoneImage = New WindowsApplication1.PictureBox_Zoom
        Me.Text_UFS = New System.Windows.Forms.Label
        Me.Text_MT = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox_FotosFichas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxCableSchematic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PhoneImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Combo_Modelos
        '
        Me.Combo_Modelos.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.Combo_Modelos.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.Combo_Modelos.FormattingEnabled = True
        Me.Combo_Modelos.Location = New System.Drawing.Point(15, 25)
        Me.Combo_Modelos.Name = "Combo_Modelos"
        Me.Combo_Modelos.Size = New System.Drawing.Size(132, 21)
        Me.Combo_Modelos.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Nokia Model"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(154, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Cable N."
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Text_MT)
        Me.GroupBox1.Controls.Add(Me.Text_UFS)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Location = New System.Drawing.Point(15, 52)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(66, 100)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Resistor"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(20, 55)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(23, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "MT"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(51, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "UFS/JAF"
        '
        'FotosFichas
        '
        Me.FotosFichas.ImageStream = CType(resources.GetObject("FotosFichas.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.FotosFichas.TransparentColor = System.Drawing.Color.Transparent
        Me.FotosFichas.Images.SetKeyName(0, "1.jpg")
        Me.FotosFichas.Images.SetKeyName(1, "2.jpg")
        Me.FotosFichas.Images.SetKeyName(2, "3.jpg")
        Me.FotosFichas.Images.SetKeyName(3, "4.jpg")
        Me.FotosFichas.Images.SetKeyName(4, "5.jpg")
        Me.FotosFichas.Images.SetKeyName(5, "6.jpg")
        Me.FotosFichas.Images.SetKeyName(6, "7.jpg")
        Me.FotosFichas.Images.SetKeyName(7, "8.jpg")
        '
        'PictureBox_FotosFichas
        '
        Me.PictureBox_FotosFichas.Location = New System.Drawing.Point(214, 24)
        Me.PictureBox_FotosFichas.Name = "PictureBox_FotosFichas"
        Me.PictureBox_FotosFichas.Size = New System.Drawing.Size(160, 160)
        Me.PictureBox_FotosFichas.TabIndex = 5
        Me.PictureBox_FotosFichas.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(219, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(65, 13)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Cable Photo"
        '
        'PhotoNumeroCabo
        '
        Me.PhotoNumeroCabo.AutoSize = True
        Me.PhotoNumeroCabo.BackColor = System.Drawing.Color.White
        Me.PhotoNumeroCabo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PhotoNumeroCabo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PhotoNumeroCabo.Location = New System.Drawing.Point(265, 24)
        Me.PhotoNumeroCabo.Name = "PhotoNumeroCabo"
        Me.PhotoNumeroCabo.Size = New System.Drawing.Size(107, 16)
        Me.PhotoNumeroCabo.TabIndex = 7
        Me.PhotoNumeroCabo.Text = "Cable Number"
        Me.PhotoNumeroCabo.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'EsquemaFichasTop
        '
        Me.EsquemaFichasTop.ImageStream = CType(resources.GetObject("EsquemaFichasTop.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.EsquemaFichasTop.TransparentColor = System.Drawing.Color.Transparent
        Me.EsquemaFichasTop.Images.SetKeyName(0, "1.jpg")
        Me.EsquemaFichasTop.Images.SetKeyName(1, "2.jpg")
        Me.EsquemaFichasTop.Images.SetKeyName(2, "3.jpg")
        Me.EsquemaFichasTop.Images.SetKeyName(3, "4.jpg")
        Me.EsquemaFichasTop.Images.SetKeyName(4, "5.jpg")
        Me.EsquemaFichasTop.Images.SetKeyName(5, "6.jpg")
        Me.EsquemaFichasTop.Images.SetKeyName(6, "7.jpg")
        Me.EsquemaFichasTop.Images.SetKeyName(7, "8.jpg")
        '
        'PictureBoxCableSchematic
        '
        Me.PictureBoxCableSchematic.Location = New System.Drawing.Point(214, 203)
        Me.PictureBoxCableSchematic.Name = "PictureBoxCableSchematic"
        Me.PictureBoxCableSchematic.Size = New System.Drawing.Size(158, 95)
        Me.PictureBoxCableSchematic.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxCableSchematic.TabIndex = 8
        Me.PictureBoxCableSchematic.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(211, 187)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(154, 13)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "Connector Pinout(Bottom View)"
        '
        'Pin1
        '
        Me.Pin1.AutoSize = True
        Me.Pin1.Location = New System.Drawing.Point(216, 301)
        Me.Pin1.Name = "Pin1"
        Me.Pin1.Size = New System.Drawing.Size(39, 13)
        Me.Pin1.TabIndex = 10
        Me.Pin1.Text = "Label7"
        '
        'Pin2
        '
        Me.Pin2.AutoSize = True
        Me.Pin2.Location = New System.Drawing.Point(216, 314)
        Me.Pin2.Name = "Pin2"
        Me.Pin2.Size = New System.Drawing.Size(39, 13)
        Me.Pin2.TabIndex = 11
        Me.Pin2.Text = "Label7"
        '
        'Pin3
        '
        Me.Pin3.AutoSize = True
        Me.Pin3.Location = New System.Drawing.Point(216, 327)
        Me.Pin3.Name = "Pin3"
        Me.Pin3.Size = New System.Drawing.Size(39, 13)
        Me.Pin3.TabIndex = 12
        Me.Pin3.Text = "Label7"
        '
        'Pin6
        '
        Me.Pin6.AutoSize = True
        Me.Pin6.Location = New System.Drawing.Point(216, 366)
        Me.Pin6.Name = "Pin6"
        Me.Pin6.Size = New System.Drawing.Size(39, 13)
        Me.Pin6.TabIndex = 15
        Me.Pin6.Text = "Label7"
        '
        'Pin5
        '
        Me.Pin5.AutoSize = True
        Me.Pin5.Location = New System.Drawing.Point(216, 353)
        Me.Pin5.Name = "Pin5"
        Me.Pin5.Size = New System.Drawing.Size(39, 13)
        Me.Pin5.TabIndex = 14
        Me.Pin5.Text = "Label7"
        '
        'Pin4
        '
        Me.Pin4.AutoSize = True
        Me.Pin4.Location = New System.Drawing.Point(216, 340)
        Me.Pin4.Name = "Pin4"
        Me.Pin4.Size = New System.Drawing.Size(39, 13)
        Me.Pin4.TabIndex = 13
        Me.Pin4.Text = "Label7"
        '
        'Pin7
        '
        Me.Pin7.AutoSize = True
        Me.Pin7.Location = New System.Drawing.Point(216, 379)
        Me.Pin7.Name = "Pin7"
        Me.Pin7.Size = New System.Drawing.Size(39, 13)
        Me.Pin7.TabIndex = 16
        Me.Pin7.Text = "Label7"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TopView)
        Me.GroupBox2.Controls.Add(Me.BottomView)
        Me.GroupBox2.Location = New System.Drawing.Point(98, 52)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(105, 68)
        Me.GroupBox2.TabIndex = 17
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Connector View"
        '
        'TopView
        '
        Me.TopView.AutoSize = True
        Me.TopView.Checked = True
        Me.TopView.Location = New System.Drawing.Point(9, 42)
        Me.TopView.Name = "TopView"
        Me.TopView.Size = New System.Drawing.Size(70, 17)
        Me.TopView.TabIndex = 1
        Me.TopView.TabStop = True
        Me.TopView.Text = "Top View"
        Me.TopView.UseVisualStyleBackColor = True
        '
        'BottomView
        '
        Me.BottomView.AutoSize = True
        Me.BottomView.Location = New System.Drawing.Point(9, 19)
        Me.BottomView.Name = "BottomView"
        Me.BottomView.Size = New System.Drawing.Size(84, 17)
        Me.BottomView.TabIndex = 0
        Me.BottomView.Text = "Bottom View"
        Me.BottomView.UseVisualStyleBackColor = True
        '
        'EsquemaFichasBottom
        '
        Me.EsquemaFichasBottom.ImageStream = CType(resources.GetObject("EsquemaFichasBottom.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.EsquemaFichasBottom.TransparentColor = System.Drawing.Color.Transparent
        Me.EsquemaFichasBottom.Images.SetKeyName(0, "1.jpg")
        Me.EsquemaFichasBottom.Images.SetKeyName(1, "2.jpg")
        Me.EsquemaFichasBottom.Images.SetKeyName(2, "3.jpg")
        Me.EsquemaFichasBottom.Images.SetKeyName(3, "4.jpg")
        Me.EsquemaFichasBottom.Images.SetKeyName(4, "5.jpg")
        Me.EsquemaFichasBottom.Images.SetKeyName(5, "6.jpg")
        Me.EsquemaFichasBottom.Images.SetKeyName(6, "7.jpg")
        Me.EsquemaFichasBottom.Images.SetKeyName(7, "8.jpg")
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(317, 393)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(66, 9)
        Me.Label7.TabIndex = 19
        Me.Label7.Text = "by ElreDor"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(96, 122)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(110, 17)
        Me.CheckBox1.TabIndex = 21
        Me.CheckBox1.Text = "Extra Zoom Panel"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Text_Cable
        '
        Me.Text_Cable.BackColor = System.Drawing.Color.White
        Me.Text_Cable.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Text_Cable.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text_Cable.Location = New System.Drawing.Point(154, 25)
        Me.Text_Cable.Name = "Text_Cable"
        Me.Text_Cable.Size = New System.Drawing.Size(48, 21)
        Me.Text_Cable.TabIndex = 22
        Me.Text_Cable.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PhoneImage
        '
        Me.PhoneImage.Image = Nothing
        Me.PhoneImage.Location = New System.Drawing.Point(10, 163)
        Me.PhoneImage.Name = "PhoneImage"
        Me.PhoneImage.Size = New System.Drawing.Size(192, 229)
        Me.PhoneImage.TabIndex = 20
        Me.PhoneImage.TabStop = False
        '
        'Text_UFS
        '
        Me.Text_UFS.BackColor = System.Drawing.Color.White
        Me.Text_UFS.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Text_UFS.Location = New System.Drawing.Point(6, 32)
        Me.Text_UFS.Name = "Text_UFS"
        Me.Text_UFS.Size = New System.Drawing.Size(49, 19)
        Me.Text_UFS.TabIndex = 23
        Me.Text_UFS.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Text_MT
        '
        Me.Text_MT.BackColor = System.Drawing.Color.White
        Me.Text_MT.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Text_MT.Location = New System.Drawing.Point(6, 70)
        Me.Text_MT.Name = "Text_MT"
        Me.Text_MT.Size = New System.Drawing.Size(49, 19)
        Me.Text_MT.TabIndex = 24
        Me.Text_MT.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(384, 404)
        Me.Controls.Add(Me.Text_Cable)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.PhoneImage)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Pin7)
        Me.Controls.Add(Me.Pin6)
        Me.Controls.Add(Me.Pin5)
        Me.Controls.Add(Me.Pin4)
        Me.Controls.Add(Me.Pin3)
        Me.Controls.Add(Me.Pin2)
        Me.Controls.Add(Me.Pin1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.PictureBoxCableSchematic)
        Me.Controls.Add(Me.PhotoNumeroCabo)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.PictureBox_FotosFichas)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Combo_Modelos)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Universal Fbus Cable Finder"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox_FotosFichas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxCableSchematic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PhoneImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Combo_Modelos As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents FotosFichas As System.Windows.Forms.ImageList
    Friend WithEvents PictureBox_FotosFichas As System.Windows.Forms.PictureBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PhotoNumeroCabo As System.Windows.Forms.Label
    Friend WithEvents EsquemaFichasTop As System.Windows.Forms.ImageList
    Friend WithEvents PictureBoxCableSchematic As System.Windows.Forms.PictureBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Pin1 As System.Windows.Forms.Label
    Friend WithEvents Pin2 As System.Windows.Forms.Label
    Friend WithEvents Pin3 As System.Windows.Forms.Label
    Friend WithEvents Pin6 As System.Windows.Forms.Label
    Friend WithEvents Pin5 As System.Windows.Forms.Label
    Friend WithEvents Pin4 As System.Windows.Forms.Label
    Friend WithEvents Pin7 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TopView As System.Windows.Forms.RadioButton
    Friend WithEvents BottomView As System.Windows.Forms.RadioButton
    Friend WithEvents EsquemaFichasBottom As System.Windows.Forms.ImageList
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents PhoneImage As WindowsApplication1.PictureBox_Zoom
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Text_Cable As System.Windows.Forms.Label
    Friend WithEvents Text_MT As System.Windows.Forms.Label
    Friend WithEvents Text_UFS As System.Windows.Forms.Label

End Class
