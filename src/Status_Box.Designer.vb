<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Status_Box
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Status_Box))
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Step1 = New System.Windows.Forms.PictureBox
        Me.Step2 = New System.Windows.Forms.PictureBox
        Me.Step3 = New System.Windows.Forms.PictureBox
        Me.Step4 = New System.Windows.Forms.PictureBox
        Me.Step5 = New System.Windows.Forms.PictureBox
        Me.Step6 = New System.Windows.Forms.PictureBox
        Me.Step7 = New System.Windows.Forms.PictureBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker
        Me.Step8 = New System.Windows.Forms.PictureBox
        Me.Label7 = New System.Windows.Forms.Label
        CType(Me.Step1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Step2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Step3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Step4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Step5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Step6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Step7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Step8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(50, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(168, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Verifying data fields"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(50, 66)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(287, 20)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Copying ISO files to temp directory"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(50, 174)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(157, 20)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Extract Bootimage"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(50, 103)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(184, 20)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Copying boot DOL file"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(50, 248)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(113, 20)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Creating ISO"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(50, 211)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(114, 20)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "Extract Tools"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(50, 285)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(159, 20)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "Deleting temp files"
        '
        'Step1
        '
        Me.Step1.Image = CType(resources.GetObject("Step1.Image"), System.Drawing.Image)
        Me.Step1.Location = New System.Drawing.Point(27, 29)
        Me.Step1.Name = "Step1"
        Me.Step1.Size = New System.Drawing.Size(17, 17)
        Me.Step1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Step1.TabIndex = 7
        Me.Step1.TabStop = False
        Me.Step1.Visible = False
        '
        'Step2
        '
        Me.Step2.Image = CType(resources.GetObject("Step2.Image"), System.Drawing.Image)
        Me.Step2.Location = New System.Drawing.Point(27, 66)
        Me.Step2.Name = "Step2"
        Me.Step2.Size = New System.Drawing.Size(17, 17)
        Me.Step2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Step2.TabIndex = 8
        Me.Step2.TabStop = False
        Me.Step2.Visible = False
        '
        'Step3
        '
        Me.Step3.Image = CType(resources.GetObject("Step3.Image"), System.Drawing.Image)
        Me.Step3.Location = New System.Drawing.Point(27, 103)
        Me.Step3.Name = "Step3"
        Me.Step3.Size = New System.Drawing.Size(17, 17)
        Me.Step3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Step3.TabIndex = 9
        Me.Step3.TabStop = False
        Me.Step3.Visible = False
        '
        'Step4
        '
        Me.Step4.Image = CType(resources.GetObject("Step4.Image"), System.Drawing.Image)
        Me.Step4.Location = New System.Drawing.Point(27, 174)
        Me.Step4.Name = "Step4"
        Me.Step4.Size = New System.Drawing.Size(17, 17)
        Me.Step4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Step4.TabIndex = 10
        Me.Step4.TabStop = False
        Me.Step4.Visible = False
        '
        'Step5
        '
        Me.Step5.Image = CType(resources.GetObject("Step5.Image"), System.Drawing.Image)
        Me.Step5.Location = New System.Drawing.Point(27, 211)
        Me.Step5.Name = "Step5"
        Me.Step5.Size = New System.Drawing.Size(17, 17)
        Me.Step5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Step5.TabIndex = 11
        Me.Step5.TabStop = False
        Me.Step5.Visible = False
        '
        'Step6
        '
        Me.Step6.Image = CType(resources.GetObject("Step6.Image"), System.Drawing.Image)
        Me.Step6.Location = New System.Drawing.Point(27, 248)
        Me.Step6.Name = "Step6"
        Me.Step6.Size = New System.Drawing.Size(17, 17)
        Me.Step6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Step6.TabIndex = 12
        Me.Step6.TabStop = False
        Me.Step6.Visible = False
        '
        'Step7
        '
        Me.Step7.Image = CType(resources.GetObject("Step7.Image"), System.Drawing.Image)
        Me.Step7.Location = New System.Drawing.Point(27, 285)
        Me.Step7.Name = "Step7"
        Me.Step7.Size = New System.Drawing.Size(17, 17)
        Me.Step7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Step7.TabIndex = 13
        Me.Step7.TabStop = False
        Me.Step7.Visible = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(27, 334)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(356, 24)
        Me.Button1.TabIndex = 22
        Me.Button1.Text = "OK"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'Step8
        '
        Me.Step8.Image = CType(resources.GetObject("Step8.Image"), System.Drawing.Image)
        Me.Step8.Location = New System.Drawing.Point(27, 139)
        Me.Step8.Name = "Step8"
        Me.Step8.Size = New System.Drawing.Size(17, 17)
        Me.Step8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Step8.TabIndex = 24
        Me.Step8.TabStop = False
        Me.Step8.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(50, 139)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(127, 20)
        Me.Label7.TabIndex = 23
        Me.Label7.Text = "Create Dummy"
        '
        'Status_Box
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(435, 365)
        Me.Controls.Add(Me.Step8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Step7)
        Me.Controls.Add(Me.Step6)
        Me.Controls.Add(Me.Step5)
        Me.Controls.Add(Me.Step4)
        Me.Controls.Add(Me.Step3)
        Me.Controls.Add(Me.Step2)
        Me.Controls.Add(Me.Step1)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Status_Box"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Status_Box"
        CType(Me.Step1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Step2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Step3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Step4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Step5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Step6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Step7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Step8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Step1 As System.Windows.Forms.PictureBox
    Friend WithEvents Step2 As System.Windows.Forms.PictureBox
    Friend WithEvents Step3 As System.Windows.Forms.PictureBox
    Friend WithEvents Step4 As System.Windows.Forms.PictureBox
    Friend WithEvents Step5 As System.Windows.Forms.PictureBox
    Friend WithEvents Step6 As System.Windows.Forms.PictureBox
    Friend WithEvents Step7 As System.Windows.Forms.PictureBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents Step8 As System.Windows.Forms.PictureBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
End Class
