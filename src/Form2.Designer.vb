<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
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
        Me.l_kabel = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'l_kabel
        '
        Me.l_kabel.AutoSize = True
        Me.l_kabel.Location = New System.Drawing.Point(12, 9)
        Me.l_kabel.Name = "l_kabel"
        Me.l_kabel.TabIndex = 0
        Me.l_kabel.Text = "Kabel RS-232: komputer (DB9) - sterowanie CNC (DB25)" & vbNewLine & vbNewLine & _
                          "Połączenia:" & vbNewLine & _
                          "PC 2 (RXD) - sterowanie 2 (TXD)" & vbNewLine & _
                          "PC 3 (TXD) - sterowanie 3 (RXD)" & vbNewLine & _
                          "PC 5 (GND) - sterowanie 7 (GND)" & vbNewLine & vbNewLine & _
                          "Mostki we wtyku PC (DB9):" & vbNewLine & _
                          "7-8 (RTS-CTS)" & vbNewLine & _
                          "1-4-6 (DCD-DTR-DSR)" & vbNewLine & vbNewLine & _
                          "Mostki we wtyku sterowania (DB25):" & vbNewLine & _
                          "4-5 (RTS-CTS)" & vbNewLine & _
                          "6-8-20 (DSR-DCD-DTR)"
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(420, 280)
        Me.Controls.Add(Me.l_kabel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Konfiguracja Kabla"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents l_kabel As Label
End Class
