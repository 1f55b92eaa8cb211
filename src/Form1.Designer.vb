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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.AxWindowsMediaPlayer1 = New AxWMPLib.AxWindowsMediaPlayer()
        Me.btnStart = New System.Windows.Forms.Button()
        Me.btnPauze = New System.Windows.Forms.Button()
        Me.btnGaVerder = New System.Windows.Forms.Button()
        Me.btnStop = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        CType(Me.AxWindowsMediaPlayer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'AxWindowsMediaPlayer1
        '
        Me.AxWindowsMediaPlayer1.Enabled = True
        Me.AxWindowsMediaPlayer1.Location = New System.Drawing.Point(185, 22)
        Me.AxWindowsMediaPlayer1.Name = "AxWindowsMediaPlayer1"
        Me.AxWindowsMediaPlayer1.OcxState = CType(resources.GetObject("AxWindowsMediaPlayer1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxWindowsMediaPlayer1.Size = New System.Drawing.Size(300, 235)
        Me.AxWindowsMediaPlayer1.TabIndex = 0
        '
        'btnStart
        '
        Me.btnStart.Location = New System.Drawing.Point(21, 22)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(125, 23)
        Me.btnStart.TabIndex = 1
        Me.btnStart.Text = "Start Video"
        Me.btnStart.UseVisualStyleBackColor = True
        '
        'btnPauze
        '
        Me.btnPauze.Location = New System.Drawing.Point(21, 52)
        Me.btnPauze.Name = "btnPauze"
        Me.btnPauze.Size = New System.Drawing.Size(125, 23)
        Me.btnPauze.TabIndex = 2
        Me.btnPauze.Text = "Pauzeer afspelen"
        Me.btnPauze.UseVisualStyleBackColor = True
        '
        'btnGaVerder
        '
        Me.btnGaVerder.Location = New System.Drawing.Point(21, 82)
        Me.btnGaVerder.Name = "btnGaVerder"
        Me.btnGaVerder.Size = New System.Drawing.Size(125, 23)
        Me.btnGaVerder.TabIndex = 3
        Me.btnGaVerder.Text = "Ga verder"
        Me.btnGaVerder.UseVisualStyleBackColor = True
        '
        'btnStop
        '
        Me.btnStop.Location = New System.Drawing.Point(21, 112)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(125, 23)
        Me.btnStop.TabIndex = 4
        Me.btnStop.Text = "Stop afspelen"
        Me.btnStop.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(21, 184)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(125, 69)
        Me.ListBox1.TabIndex = 6
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(510, 279)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.btnStop)
        Me.Controls.Add(Me.btnGaVerder)
        Me.Controls.Add(Me.btnPauze)
        Me.Controls.Add(Me.btnStart)
        Me.Controls.Add(Me.AxWindowsMediaPlayer1)
        Me.Name = "Form1"
        Me.Text = "Form1"
        CType(Me.AxWindowsMediaPlayer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents AxWindowsMediaPlayer1 As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents btnStart As System.Windows.Forms.Button
    Friend WithEvents btnPauze As System.Windows.Forms.Button
    Friend WithEvents btnGaVerder As System.Windows.Forms.Button
    Friend WithEvents btnStop As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
End Class
