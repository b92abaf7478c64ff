<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InfoForm
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InfoForm))
        Me.Label_ProductName = New System.Windows.Forms.Label()
        Me.Label_VersionLocal = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label_VersionOnline = New System.Windows.Forms.Label()
        Me.AboutIcon = New System.Windows.Forms.PictureBox()
        Me.Button_Close = New System.Windows.Forms.Button()
        Me.Button_Readme = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        CType(Me.AboutIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label_ProductName
        '
        Me.Label_ProductName.AutoSize = True
        Me.Label_ProductName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ProductName.Location = New System.Drawing.Point(81, 19)
        Me.Label_ProductName.Name = "Label_ProductName"
        Me.Label_ProductName.Size = New System.Drawing.Size(281, 17)
        Me.Label_ProductName.TabIndex = 0
        Me.Label_ProductName.Text = "DayZ Server Controlcenter by Ixretia"
        '
        'Label_VersionLocal
        '
        Me.Label_VersionLocal.AutoSize = True
        Me.Label_VersionLocal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_VersionLocal.Location = New System.Drawing.Point(190, 45)
        Me.Label_VersionLocal.Name = "Label_VersionLocal"
        Me.Label_VersionLocal.Size = New System.Drawing.Size(90, 16)
        Me.Label_VersionLocal.TabIndex = 1
        Me.Label_VersionLocal.Text = "Local Version"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label_VersionOnline)
        Me.GroupBox1.Controls.Add(Me.AboutIcon)
        Me.GroupBox1.Controls.Add(Me.Label_ProductName)
        Me.GroupBox1.Controls.Add(Me.Label_VersionLocal)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(470, 102)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "About"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(81, 71)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(98, 16)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Version Online:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(81, 45)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(93, 16)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Version Local:"
        '
        'Label_VersionOnline
        '
        Me.Label_VersionOnline.AutoSize = True
        Me.Label_VersionOnline.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_VersionOnline.Location = New System.Drawing.Point(190, 71)
        Me.Label_VersionOnline.Name = "Label_VersionOnline"
        Me.Label_VersionOnline.Size = New System.Drawing.Size(95, 16)
        Me.Label_VersionOnline.TabIndex = 4
        Me.Label_VersionOnline.Text = "Online Version"
        '
        'AboutIcon
        '
        Me.AboutIcon.BackgroundImage = My.Resources.Resources.About_Icon
        Me.AboutIcon.Location = New System.Drawing.Point(11, 21)
        Me.AboutIcon.Name = "AboutIcon"
        Me.AboutIcon.Size = New System.Drawing.Size(64, 64)
        Me.AboutIcon.TabIndex = 3
        Me.AboutIcon.TabStop = False
        '
        'Button_Close
        '
        Me.Button_Close.Location = New System.Drawing.Point(407, 216)
        Me.Button_Close.Name = "Button_Close"
        Me.Button_Close.Size = New System.Drawing.Size(75, 23)
        Me.Button_Close.TabIndex = 0
        Me.Button_Close.Text = "&Close"
        Me.Button_Close.UseVisualStyleBackColor = True
        '
        'Button_Readme
        '
        Me.Button_Readme.Location = New System.Drawing.Point(326, 216)
        Me.Button_Readme.Name = "Button_Readme"
        Me.Button_Readme.Size = New System.Drawing.Size(75, 23)
        Me.Button_Readme.TabIndex = 5
        Me.Button_Readme.Text = "&Readme"
        Me.Button_Readme.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 120)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(470, 90)
        Me.GroupBox3.TabIndex = 8
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Credits"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(6, 27)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(458, 59)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = resources.GetString("Label5.Text")
        '
        'InfoForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(494, 249)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Button_Readme)
        Me.Controls.Add(Me.Button_Close)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "InfoForm"
        Me.Padding = New System.Windows.Forms.Padding(9)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Info"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.AboutIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label_ProductName As System.Windows.Forms.Label
    Friend WithEvents Label_VersionLocal As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents AboutIcon As System.Windows.Forms.PictureBox
    Friend WithEvents Button_Close As System.Windows.Forms.Button
    Friend WithEvents Button_Readme As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label_VersionOnline As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label

End Class
