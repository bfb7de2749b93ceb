<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' genChar looks up portraits here by name and casts each result to Image, so every entry that
    ''' PortraitNames names must hold an Image.
    ''' </summary>
    Dim PortraitSet As Resources.ResourceSet
    ''' <summary>
    ''' Each name must be a key in PortraitSet.
    ''' </summary>
    Dim PortraitNames As New List(Of String)

    ''' <summary>
    ''' InitializeComponent creates and places every control, so the control fields stay Nothing
    ''' until it has run; any code that touches them must come after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' A false disposing means the call comes from finalization, where managed objects must
            ' not be touched. InitializeComponent never assigns components, so the Nothing check
            ' keeps this path from throwing.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs even if components.Dispose throws.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.genBtn = New System.Windows.Forms.Button()
        Me.imgBox = New System.Windows.Forms.PictureBox()
        Me.creditsPnl = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.linklbl = New System.Windows.Forms.Label()
        Me.CSPlbl = New System.Windows.Forms.Label()
        Me.contentBox = New System.Windows.Forms.RichTextBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.copyBtn = New System.Windows.Forms.Button()
        CType(Me.imgBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.creditsPnl.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'genBtn
        '
        Me.genBtn.Location = New System.Drawing.Point(163, 6)
        Me.genBtn.Name = "genBtn"
        Me.genBtn.Size = New System.Drawing.Size(130, 36)
        Me.genBtn.TabIndex = 3
        Me.genBtn.Text = "Generate Character"
        Me.genBtn.UseVisualStyleBackColor = True
        '
        'imgBox
        '
        Me.imgBox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgBox.Location = New System.Drawing.Point(16, 45)
        Me.imgBox.Name = "imgBox"
        Me.imgBox.Size = New System.Drawing.Size(424, 390)
        Me.imgBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.imgBox.TabIndex = 2
        Me.imgBox.TabStop = False
        '
        'creditsPnl
        '
        Me.creditsPnl.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.creditsPnl.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.creditsPnl.Controls.Add(Me.Label2)
        Me.creditsPnl.Controls.Add(Me.Label1)
        Me.creditsPnl.Controls.Add(Me.linklbl)
        Me.creditsPnl.Controls.Add(Me.CSPlbl)
        Me.creditsPnl.Location = New System.Drawing.Point(12, 544)
        Me.creditsPnl.Name = "creditsPnl"
        Me.creditsPnl.Size = New System.Drawing.Size(465, 24)
        Me.creditsPnl.TabIndex = 27
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label2.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label2.Location = New System.Drawing.Point(323, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(125, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "http://generators.example/"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(208, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(118, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Find more generators at"
        '
        'linklbl
        '
        Me.linklbl.AutoSize = True
        Me.linklbl.Cursor = System.Windows.Forms.Cursors.Hand
        Me.linklbl.ForeColor = System.Drawing.Color.MidnightBlue
        Me.linklbl.Location = New System.Drawing.Point(71, 4)
        Me.linklbl.Name = "linklbl"
        Me.linklbl.Size = New System.Drawing.Size(131, 13)
        Me.linklbl.TabIndex = 1
        Me.linklbl.Text = "Example Generator Studio"
        '
        'CSPlbl
        '
        Me.CSPlbl.AutoSize = True
        Me.CSPlbl.Location = New System.Drawing.Point(6, 4)
        Me.CSPlbl.Name = "CSPlbl"
        Me.CSPlbl.Size = New System.Drawing.Size(68, 13)
        Me.CSPlbl.TabIndex = 0
        Me.CSPlbl.Text = "Generator by" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'contentBox
        '
        Me.contentBox.Location = New System.Drawing.Point(16, 441)
        Me.contentBox.Name = "contentBox"
        Me.contentBox.Size = New System.Drawing.Size(424, 53)
        Me.contentBox.TabIndex = 28
        Me.contentBox.Text = ""
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(17, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(459, 526)
        Me.TabControl1.TabIndex = 29
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.copyBtn)
        Me.TabPage1.Controls.Add(Me.genBtn)
        Me.TabPage1.Controls.Add(Me.contentBox)
        Me.TabPage1.Controls.Add(Me.imgBox)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(451, 500)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Generator"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label3)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(451, 500)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Info"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(27, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(374, 128)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = resources.GetString("Label3.Text")
        '
        'copyBtn
        '
        Me.copyBtn.Location = New System.Drawing.Point(365, 13)
        Me.copyBtn.Name = "copyBtn"
        Me.copyBtn.Size = New System.Drawing.Size(75, 23)
        Me.copyBtn.TabIndex = 29
        Me.copyBtn.Text = "Copy Portrait"
        Me.copyBtn.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(489, 571)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.creditsPnl)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "Character Generator"
        CType(Me.imgBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.creditsPnl.ResumeLayout(False)
        Me.creditsPnl.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    ''' <summary>
    ''' WithEvents lets methods attach to these controls' events through Handles clauses.
    ''' </summary>
    Friend WithEvents genBtn As System.Windows.Forms.Button
    Friend WithEvents imgBox As System.Windows.Forms.PictureBox
    Friend WithEvents creditsPnl As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents linklbl As System.Windows.Forms.Label
    Friend WithEvents CSPlbl As System.Windows.Forms.Label
    Friend WithEvents contentBox As System.Windows.Forms.RichTextBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents copyBtn As System.Windows.Forms.Button

    ''' <summary>
    ''' Throws ArgumentOutOfRangeException when PortraitNames is empty, since Next(0, 0) returns 0.
    ''' A new clock-seeded Random on each call means two quick calls can pick the same portrait. The
    ''' portrait is stretched to 300x400 whatever its shape, and 400 exceeds the 390-pixel box, so
    ''' CenterImage cuts off the top and bottom.
    ''' </summary>
    Private Sub genChar()
        'Create new random
        Dim rand As New Random
        'Get a random portrait
        Dim PortraitName As String = PortraitNames(rand.Next(0, PortraitNames.Count))
        'Create a new image using the selected portrait.
        Dim portraitImage As New Bitmap(CType(PortraitSet.GetObject(PortraitName), Image), 300, 400)
        ' A second draw from the same Random gives a non-negative Int32 below Int32.MaxValue. The
        ' text is set before the image, so if the Bitmap work had failed earlier, neither box
        ' would have changed.
        contentBox.Text = summary(rand.Next())
        'Put it in the pictureBox
        imgBox.Image = portraitImage
    End Sub

End Class
