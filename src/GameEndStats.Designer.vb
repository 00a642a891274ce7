<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class GameEndStats
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.LabelVirusName = New System.Windows.Forms.Label()
        Me.LabelTotalRight = New System.Windows.Forms.Label()
        Me.LabelTotalWrong = New System.Windows.Forms.Label()
        Me.LabelDead = New System.Windows.Forms.Label()
        Me.LabelInfected = New System.Windows.Forms.Label()
        Me.LabelHealthy = New System.Windows.Forms.Label()
        Me.LabelVaccinated = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'LabelVirusName
        '
        Me.LabelVirusName.AutoSize = True
        Me.LabelVirusName.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVirusName.Location = New System.Drawing.Point(20, 20)
        Me.LabelVirusName.Name = "LabelVirusName"
        Me.LabelVirusName.Size = New System.Drawing.Size(120, 20)
        Me.LabelVirusName.TabIndex = 0
        Me.LabelVirusName.Text = "Virus:"
        '
        'LabelTotalRight
        '
        Me.LabelTotalRight.AutoSize = True
        Me.LabelTotalRight.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTotalRight.Location = New System.Drawing.Point(20, 55)
        Me.LabelTotalRight.Name = "LabelTotalRight"
        Me.LabelTotalRight.Size = New System.Drawing.Size(120, 20)
        Me.LabelTotalRight.TabIndex = 1
        Me.LabelTotalRight.Text = "Questions right:"
        '
        'LabelTotalWrong
        '
        Me.LabelTotalWrong.AutoSize = True
        Me.LabelTotalWrong.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTotalWrong.Location = New System.Drawing.Point(20, 90)
        Me.LabelTotalWrong.Name = "LabelTotalWrong"
        Me.LabelTotalWrong.Size = New System.Drawing.Size(120, 20)
        Me.LabelTotalWrong.TabIndex = 2
        Me.LabelTotalWrong.Text = "Questions wrong:"
        '
        'LabelDead
        '
        Me.LabelDead.AutoSize = True
        Me.LabelDead.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDead.Location = New System.Drawing.Point(20, 125)
        Me.LabelDead.Name = "LabelDead"
        Me.LabelDead.Size = New System.Drawing.Size(120, 20)
        Me.LabelDead.TabIndex = 3
        Me.LabelDead.Text = "Dead:"
        '
        'LabelInfected
        '
        Me.LabelInfected.AutoSize = True
        Me.LabelInfected.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelInfected.Location = New System.Drawing.Point(20, 160)
        Me.LabelInfected.Name = "LabelInfected"
        Me.LabelInfected.Size = New System.Drawing.Size(120, 20)
        Me.LabelInfected.TabIndex = 4
        Me.LabelInfected.Text = "Infected:"
        '
        'LabelHealthy
        '
        Me.LabelHealthy.AutoSize = True
        Me.LabelHealthy.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelHealthy.Location = New System.Drawing.Point(20, 195)
        Me.LabelHealthy.Name = "LabelHealthy"
        Me.LabelHealthy.Size = New System.Drawing.Size(120, 20)
        Me.LabelHealthy.TabIndex = 5
        Me.LabelHealthy.Text = "Healthy:"
        '
        'LabelVaccinated
        '
        Me.LabelVaccinated.AutoSize = True
        Me.LabelVaccinated.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVaccinated.Location = New System.Drawing.Point(20, 230)
        Me.LabelVaccinated.Name = "LabelVaccinated"
        Me.LabelVaccinated.Size = New System.Drawing.Size(120, 20)
        Me.LabelVaccinated.TabIndex = 6
        Me.LabelVaccinated.Text = "Vaccinated:"
        '
        'GameEndStats
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(400, 270)
        Me.Controls.Add(Me.LabelVirusName)
        Me.Controls.Add(Me.LabelTotalRight)
        Me.Controls.Add(Me.LabelTotalWrong)
        Me.Controls.Add(Me.LabelDead)
        Me.Controls.Add(Me.LabelInfected)
        Me.Controls.Add(Me.LabelHealthy)
        Me.Controls.Add(Me.LabelVaccinated)
        Me.Name = "GameEndStats"
        Me.Text = "Game Over"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LabelVirusName As Label
    Friend WithEvents LabelTotalRight As Label
    Friend WithEvents LabelTotalWrong As Label
    Friend WithEvents LabelDead As Label
    Friend WithEvents LabelInfected As Label
    Friend WithEvents LabelHealthy As Label
    Friend WithEvents LabelVaccinated As Label
End Class
