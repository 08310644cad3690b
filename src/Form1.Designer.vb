<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.components = New System.ComponentModel.Container
        Dim TreeNode1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Root")
        Me.txtTitle = New System.Windows.Forms.TextBox
        Me.btnDOL = New System.Windows.Forms.Button
        Me.btnFiles = New System.Windows.Forms.Button
        Me.btnGO = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtTemp = New System.Windows.Forms.TextBox
        Me.txtISO = New System.Windows.Forms.TextBox
        Me.btnTemp = New System.Windows.Forms.Button
        Me.btnISO = New System.Windows.Forms.Button
        Me.txtDOL = New System.Windows.Forms.TextBox
        Me.btnFolders = New System.Windows.Forms.Button
        Me.btnDelete = New System.Windows.Forms.Button
        Me.fdAddFiles = New System.Windows.Forms.OpenFileDialog
        Me.fdAddFolder = New System.Windows.Forms.FolderBrowserDialog
        Me.fdDOL = New System.Windows.Forms.OpenFileDialog
        Me.fdTemp = New System.Windows.Forms.FolderBrowserDialog
        Me.SaveISO = New System.Windows.Forms.SaveFileDialog
        Me.TreeCD = New System.Windows.Forms.TreeView
        Me.PBData = New System.Windows.Forms.ProgressBar
        Me.chkTemp = New System.Windows.Forms.CheckBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.tmrWait = New System.Windows.Forms.Timer(Me.components)
        Me.chkSize = New System.Windows.Forms.CheckBox
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtTitle
        '
        Me.txtTitle.Location = New System.Drawing.Point(9, 23)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(272, 20)
        Me.txtTitle.TabIndex = 0
        Me.txtTitle.Text = "New Disc"
        '
        'btnDOL
        '
        Me.btnDOL.Location = New System.Drawing.Point(3, 29)
        Me.btnDOL.Name = "btnDOL"
        Me.btnDOL.Size = New System.Drawing.Size(207, 20)
        Me.btnDOL.TabIndex = 2
        Me.btnDOL.Text = "Add/Change Boot DOL"
        Me.btnDOL.UseVisualStyleBackColor = True
        '
        'btnFiles
        '
        Me.btnFiles.Location = New System.Drawing.Point(9, 235)
        Me.btnFiles.Name = "btnFiles"
        Me.btnFiles.Size = New System.Drawing.Size(130, 22)
        Me.btnFiles.TabIndex = 3
        Me.btnFiles.Text = "Add Files"
        Me.btnFiles.UseVisualStyleBackColor = True
        '
        'btnGO
        '
        Me.btnGO.Location = New System.Drawing.Point(3, 3)
        Me.btnGO.Name = "btnGO"
        Me.btnGO.Size = New System.Drawing.Size(219, 46)
        Me.btnGO.TabIndex = 4
        Me.btnGO.Text = "MAKE ISO!"
        Me.btnGO.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(121, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Disc Title"
        '
        'txtTemp
        '
        Me.txtTemp.Location = New System.Drawing.Point(3, 3)
        Me.txtTemp.Name = "txtTemp"
        Me.txtTemp.ReadOnly = True
        Me.txtTemp.Size = New System.Drawing.Size(207, 20)
        Me.txtTemp.TabIndex = 6
        Me.txtTemp.Text = "C:\Temp"
        '
        'txtISO
        '
        Me.txtISO.Location = New System.Drawing.Point(3, 3)
        Me.txtISO.Name = "txtISO"
        Me.txtISO.ReadOnly = True
        Me.txtISO.Size = New System.Drawing.Size(207, 20)
        Me.txtISO.TabIndex = 7
        Me.txtISO.Text = "C:\BootImage.iso"
        '
        'btnTemp
        '
        Me.btnTemp.Location = New System.Drawing.Point(3, 29)
        Me.btnTemp.Name = "btnTemp"
        Me.btnTemp.Size = New System.Drawing.Size(207, 20)
        Me.btnTemp.TabIndex = 8
        Me.btnTemp.Text = "Change Temp Directory"
        Me.btnTemp.UseVisualStyleBackColor = True
        '
        'btnISO
        '
        Me.btnISO.Location = New System.Drawing.Point(3, 29)
        Me.btnISO.Name = "btnISO"
        Me.btnISO.Size = New System.Drawing.Size(207, 20)
        Me.btnISO.TabIndex = 9
        Me.btnISO.Text = "Change Output File"
        Me.btnISO.UseVisualStyleBackColor = True
        '
        'txtDOL
        '
        Me.txtDOL.Location = New System.Drawing.Point(3, 3)
        Me.txtDOL.Name = "txtDOL"
        Me.txtDOL.ReadOnly = True
        Me.txtDOL.Size = New System.Drawing.Size(207, 20)
        Me.txtDOL.TabIndex = 10
        Me.txtDOL.Text = "Please select a DOL file!"
        '
        'btnFolders
        '
        Me.btnFolders.Location = New System.Drawing.Point(150, 235)
        Me.btnFolders.Name = "btnFolders"
        Me.btnFolders.Size = New System.Drawing.Size(130, 22)
        Me.btnFolders.TabIndex = 12
        Me.btnFolders.Text = "Add Folder"
        Me.btnFolders.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(286, 235)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(189, 22)
        Me.btnDelete.TabIndex = 13
        Me.btnDelete.Text = "Delete Selected File/Folder"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'fdAddFiles
        '
        Me.fdAddFiles.AddExtension = False
        Me.fdAddFiles.Filter = "All Files|*.*"
        Me.fdAddFiles.Multiselect = True
        '
        'fdAddFolder
        '
        Me.fdAddFolder.Description = "Select folder to add"
        Me.fdAddFolder.RootFolder = System.Environment.SpecialFolder.MyComputer
        Me.fdAddFolder.ShowNewFolderButton = False
        '
        'fdDOL
        '
        Me.fdDOL.DefaultExt = "dol"
        Me.fdDOL.FileName = "Dol_File"
        Me.fdDOL.Filter = "Dol Files|*.dol"
        Me.fdDOL.InitialDirectory = "C:\"
        Me.fdDOL.ReadOnlyChecked = True
        '
        'fdTemp
        '
        Me.fdTemp.RootFolder = System.Environment.SpecialFolder.MyComputer
        '
        'SaveISO
        '
        Me.SaveISO.DefaultExt = "iso"
        Me.SaveISO.FileName = "Bootimage"
        Me.SaveISO.Filter = "Iso Files|*.iso"
        '
        'TreeCD
        '
        Me.TreeCD.HideSelection = False
        Me.TreeCD.Location = New System.Drawing.Point(9, 54)
        Me.TreeCD.Name = "TreeCD"
        TreeNode1.Name = "Root"
        TreeNode1.Tag = "Folder"
        TreeNode1.Text = "Root"
        Me.TreeCD.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode1})
        Me.TreeCD.Size = New System.Drawing.Size(466, 161)
        Me.TreeCD.TabIndex = 14
        '
        'PBData
        '
        Me.PBData.BackColor = System.Drawing.SystemColors.Control
        Me.PBData.Enabled = False
        Me.PBData.ForeColor = System.Drawing.Color.DarkBlue
        Me.PBData.Location = New System.Drawing.Point(9, 214)
        Me.PBData.Maximum = 1459978240
        Me.PBData.Name = "PBData"
        Me.PBData.Size = New System.Drawing.Size(466, 15)
        Me.PBData.TabIndex = 16
        '
        'chkTemp
        '
        Me.chkTemp.AutoSize = True
        Me.chkTemp.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.chkTemp.Checked = True
        Me.chkTemp.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkTemp.Location = New System.Drawing.Point(311, 7)
        Me.chkTemp.Name = "chkTemp"
        Me.chkTemp.Size = New System.Drawing.Size(164, 17)
        Me.chkTemp.TabIndex = 17
        Me.chkTemp.Text = "Delete Temp files when done"
        Me.chkTemp.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.txtDOL)
        Me.Panel1.Controls.Add(Me.btnDOL)
        Me.Panel1.Location = New System.Drawing.Point(12, 280)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(229, 59)
        Me.Panel1.TabIndex = 18
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.txtTemp)
        Me.Panel2.Controls.Add(Me.btnTemp)
        Me.Panel2.Location = New System.Drawing.Point(246, 280)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(229, 59)
        Me.Panel2.TabIndex = 19
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.btnGO)
        Me.Panel3.Location = New System.Drawing.Point(246, 359)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(229, 59)
        Me.Panel3.TabIndex = 19
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.Controls.Add(Me.txtISO)
        Me.Panel4.Controls.Add(Me.btnISO)
        Me.Panel4.Location = New System.Drawing.Point(12, 359)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(229, 59)
        Me.Panel4.TabIndex = 20
        '
        'tmrWait
        '
        Me.tmrWait.Interval = 200
        '
        'chkSize
        '
        Me.chkSize.AutoSize = True
        Me.chkSize.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.chkSize.Checked = True
        Me.chkSize.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSize.Location = New System.Drawing.Point(311, 26)
        Me.chkSize.Name = "chkSize"
        Me.chkSize.Size = New System.Drawing.Size(165, 17)
        Me.chkSize.TabIndex = 22
        Me.chkSize.Text = "Expand Disc to maximum size"
        Me.chkSize.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(487, 434)
        Me.Controls.Add(Me.chkSize)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.chkTemp)
        Me.Controls.Add(Me.PBData)
        Me.Controls.Add(Me.TreeCD)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnFolders)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnFiles)
        Me.Controls.Add(Me.txtTitle)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "Form1"
        Me.Text = "Bootable Disc Maker .01"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents btnDOL As System.Windows.Forms.Button
    Friend WithEvents btnFiles As System.Windows.Forms.Button
    Friend WithEvents btnGO As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtTemp As System.Windows.Forms.TextBox
    Friend WithEvents txtISO As System.Windows.Forms.TextBox
    Friend WithEvents btnTemp As System.Windows.Forms.Button
    Friend WithEvents btnISO As System.Windows.Forms.Button
    Friend WithEvents txtDOL As System.Windows.Forms.TextBox
    Friend WithEvents btnFolders As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents fdAddFiles As System.Windows.Forms.OpenFileDialog
    Friend WithEvents fdAddFolder As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents fdDOL As System.Windows.Forms.OpenFileDialog
    Friend WithEvents fdTemp As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents SaveISO As System.Windows.Forms.SaveFileDialog
    Friend WithEvents TreeCD As System.Windows.Forms.TreeView
    Friend WithEvents PBData As System.Windows.Forms.ProgressBar
    Friend WithEvents chkTemp As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents tmrWait As System.Windows.Forms.Timer
    Friend WithEvents chkSize As System.Windows.Forms.CheckBox

End Class
