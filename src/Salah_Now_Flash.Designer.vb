<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Salah_Now_Flash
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Salah_Now_Flash))
        Me.Pray_Now_Flash = New AxShockwaveFlashObjects.AxShockwaveFlash()
        CType(Me.Pray_Now_Flash, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Pray_Now_Flash
        '
        Me.Pray_Now_Flash.Enabled = True
        Me.Pray_Now_Flash.Location = New System.Drawing.Point(0, 0)
        Me.Pray_Now_Flash.Name = "Pray_Now_Flash"
        Me.Pray_Now_Flash.OcxState = CType(resources.GetObject("Pray_Now_Flash.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Pray_Now_Flash.Size = New System.Drawing.Size(192, 192)
        Me.Pray_Now_Flash.TabIndex = 0
        '
        'Salah_Now_Flash
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 261)
        Me.Controls.Add(Me.Pray_Now_Flash)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Salah_Now_Flash"
        Me.Text = "Salah_Now_Flash"
        CType(Me.Pray_Now_Flash, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Pray_Now_Flash As AxShockwaveFlashObjects.AxShockwaveFlash
End Class
