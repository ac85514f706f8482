<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form3
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form3))
        Me.txtOpenFiles = New System.Windows.Forms.TextBox
        Me.saveslist = New System.Windows.Forms.ListBox
        Me.ListName = New System.Windows.Forms.ListBox
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'txtOpenFiles
        '
        Me.txtOpenFiles.Location = New System.Drawing.Point(12, 12)
        Me.txtOpenFiles.Multiline = True
        Me.txtOpenFiles.Name = "txtOpenFiles"
        Me.txtOpenFiles.Size = New System.Drawing.Size(260, 80)
        Me.txtOpenFiles.TabIndex = 0
        '
        'saveslist
        '
        Me.saveslist.Location = New System.Drawing.Point(12, 98)
        Me.saveslist.Name = "saveslist"
        Me.saveslist.Size = New System.Drawing.Size(125, 95)
        Me.saveslist.TabIndex = 1
        '
        'ListName
        '
        Me.ListName.Location = New System.Drawing.Point(147, 98)
        Me.ListName.Name = "ListName"
        Me.ListName.Size = New System.Drawing.Size(125, 95)
        Me.ListName.TabIndex = 2
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "Календар"
        Me.NotifyIcon1.Visible = True
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'Timer3
        '
        Me.Timer3.Interval = 1000
        '
        'Form3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 205)
        Me.Controls.Add(Me.ListName)
        Me.Controls.Add(Me.saveslist)
        Me.Controls.Add(Me.txtOpenFiles)
        Me.Name = "Form3"
        Me.ShowInTaskbar = False
        Me.Text = "Form3"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtOpenFiles As System.Windows.Forms.TextBox
    Friend WithEvents saveslist As System.Windows.Forms.ListBox
    Friend WithEvents ListName As System.Windows.Forms.ListBox
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
End Class
