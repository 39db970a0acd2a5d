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
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.gpu = New System.Windows.Forms.PictureBox()
        Me.sound = New System.Windows.Forms.PictureBox()
        Me.cpu = New System.Windows.Forms.PictureBox()
        Me.optical = New System.Windows.Forms.PictureBox()
        Me.net = New System.Windows.Forms.PictureBox()
        Me.mb = New System.Windows.Forms.PictureBox()
        Me.ram = New System.Windows.Forms.PictureBox()
        Me.hdd = New System.Windows.Forms.PictureBox()
        Me.summary = New System.Windows.Forms.PictureBox()
        Me.print = New System.Windows.Forms.PictureBox()
        Me.save = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        CType(Me.gpu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sound, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cpu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optical, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.net, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ram, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.hdd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.summary, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.print, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.save, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ListBox1
        '
        Me.ListBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(167, 0)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(345, 260)
        Me.ListBox1.TabIndex = 0
        '
        'gpu
        '
        Me.gpu.Cursor = System.Windows.Forms.Cursors.Hand
        Me.gpu.Image = My.Resources.Resources.videocard_0
        Me.gpu.Location = New System.Drawing.Point(1, 192)
        Me.gpu.Name = "gpu"
        Me.gpu.Size = New System.Drawing.Size(165, 23)
        Me.gpu.TabIndex = 13
        Me.gpu.TabStop = False
        '
        'sound
        '
        Me.sound.Cursor = System.Windows.Forms.Cursors.Hand
        Me.sound.Image = My.Resources.Resources.sound_0
        Me.sound.Location = New System.Drawing.Point(1, 168)
        Me.sound.Name = "sound"
        Me.sound.Size = New System.Drawing.Size(165, 23)
        Me.sound.TabIndex = 13
        Me.sound.TabStop = False
        '
        'cpu
        '
        Me.cpu.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cpu.Image = My.Resources.Resources.cpu_0
        Me.cpu.Location = New System.Drawing.Point(1, 144)
        Me.cpu.Name = "cpu"
        Me.cpu.Size = New System.Drawing.Size(165, 23)
        Me.cpu.TabIndex = 13
        Me.cpu.TabStop = False
        '
        'optical
        '
        Me.optical.Cursor = System.Windows.Forms.Cursors.Hand
        Me.optical.Image = My.Resources.Resources.optical_0
        Me.optical.Location = New System.Drawing.Point(1, 120)
        Me.optical.Name = "optical"
        Me.optical.Size = New System.Drawing.Size(165, 23)
        Me.optical.TabIndex = 13
        Me.optical.TabStop = False
        '
        'net
        '
        Me.net.Cursor = System.Windows.Forms.Cursors.Hand
        Me.net.Image = My.Resources.Resources.network_0
        Me.net.Location = New System.Drawing.Point(1, 96)
        Me.net.Name = "net"
        Me.net.Size = New System.Drawing.Size(165, 23)
        Me.net.TabIndex = 13
        Me.net.TabStop = False
        '
        'mb
        '
        Me.mb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mb.Image = My.Resources.Resources.motherboard_0
        Me.mb.Location = New System.Drawing.Point(1, 72)
        Me.mb.Name = "mb"
        Me.mb.Size = New System.Drawing.Size(165, 23)
        Me.mb.TabIndex = 13
        Me.mb.TabStop = False
        '
        'ram
        '
        Me.ram.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ram.Image = My.Resources.Resources.ram_0
        Me.ram.Location = New System.Drawing.Point(1, 48)
        Me.ram.Name = "ram"
        Me.ram.Size = New System.Drawing.Size(165, 23)
        Me.ram.TabIndex = 13
        Me.ram.TabStop = False
        '
        'hdd
        '
        Me.hdd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.hdd.Image = My.Resources.Resources.hdd_0
        Me.hdd.Location = New System.Drawing.Point(1, 24)
        Me.hdd.Name = "hdd"
        Me.hdd.Size = New System.Drawing.Size(165, 23)
        Me.hdd.TabIndex = 13
        Me.hdd.TabStop = False
        '
        'summary
        '
        Me.summary.Cursor = System.Windows.Forms.Cursors.Hand
        Me.summary.Image = My.Resources.Resources.summary_0
        Me.summary.Location = New System.Drawing.Point(1, 0)
        Me.summary.Name = "summary"
        Me.summary.Size = New System.Drawing.Size(165, 23)
        Me.summary.TabIndex = 13
        Me.summary.TabStop = False
        '
        'print
        '
        Me.print.Cursor = System.Windows.Forms.Cursors.Hand
        Me.print.Image = My.Resources.Resources.print
        Me.print.Location = New System.Drawing.Point(178, 270)
        Me.print.Name = "print"
        Me.print.Size = New System.Drawing.Size(67, 19)
        Me.print.TabIndex = 14
        Me.print.TabStop = False
        '
        'save
        '
        Me.save.Cursor = System.Windows.Forms.Cursors.Hand
        Me.save.Image = My.Resources.Resources.save
        Me.save.Location = New System.Drawing.Point(264, 270)
        Me.save.Name = "save"
        Me.save.Size = New System.Drawing.Size(67, 19)
        Me.save.TabIndex = 15
        Me.save.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.LightGray
        Me.PictureBox1.Location = New System.Drawing.Point(1, 216)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(150, 112)
        Me.PictureBox1.TabIndex = 16
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.LightGray
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label1.Location = New System.Drawing.Point(27, 247)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(73, 13)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "Developed by"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.LightGray
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label2.Location = New System.Drawing.Point(28, 261)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(71, 13)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "Vendor.example"
        '
        'PrintDocument1
        '
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(516, 298)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.save)
        Me.Controls.Add(Me.print)
        Me.Controls.Add(Me.summary)
        Me.Controls.Add(Me.gpu)
        Me.Controls.Add(Me.sound)
        Me.Controls.Add(Me.cpu)
        Me.Controls.Add(Me.optical)
        Me.Controls.Add(Me.net)
        Me.Controls.Add(Me.mb)
        Me.Controls.Add(Me.ram)
        Me.Controls.Add(Me.hdd)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "Form1"
        Me.Text = "Computer Specs"
        CType(Me.gpu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sound, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cpu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optical, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.net, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ram, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.hdd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.summary, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.print, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.save, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents summary As System.Windows.Forms.PictureBox
    Friend WithEvents hdd As System.Windows.Forms.PictureBox
    Friend WithEvents ram As System.Windows.Forms.PictureBox
    Friend WithEvents mb As System.Windows.Forms.PictureBox
    Friend WithEvents net As System.Windows.Forms.PictureBox
    Friend WithEvents optical As System.Windows.Forms.PictureBox
    Friend WithEvents cpu As System.Windows.Forms.PictureBox
    Friend WithEvents sound As System.Windows.Forms.PictureBox
    Friend WithEvents gpu As System.Windows.Forms.PictureBox
    Friend WithEvents print As System.Windows.Forms.PictureBox
    Friend WithEvents save As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument

End Class
