<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RadioStreamer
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RadioStreamer))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.streamAddress = New System.Windows.Forms.TextBox()
        Me.playStream = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Stream address:"
        '
        'streamAddress
        '
        Me.streamAddress.Location = New System.Drawing.Point(105, 12)
        Me.streamAddress.Name = "streamAddress"
        Me.streamAddress.Size = New System.Drawing.Size(263, 20)
        Me.streamAddress.TabIndex = 1
        '
        'playStream
        '
        Me.playStream.Location = New System.Drawing.Point(293, 40)
        Me.playStream.Name = "playStream"
        Me.playStream.Size = New System.Drawing.Size(75, 23)
        Me.playStream.TabIndex = 2
        Me.playStream.Text = "Play"
        Me.playStream.UseVisualStyleBackColor = True
        '
        'RadioStreamer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(380, 75)
        Me.Controls.Add(Me.playStream)
        Me.Controls.Add(Me.streamAddress)
        Me.Controls.Add(Me.Label1)
        Me.AcceptButton = Me.playStream
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "RadioStreamer"
        Me.Text = "Open Stream"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents streamAddress As System.Windows.Forms.TextBox
    Friend WithEvents playStream As System.Windows.Forms.Button
End Class
