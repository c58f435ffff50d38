<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSimulatie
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
        Me.btnQuit = New System.Windows.Forms.Button
        Me.btnStart = New System.Windows.Forms.Button
        Me.lblCounter = New System.Windows.Forms.Label
        Me.txtMaxCounter = New System.Windows.Forms.TextBox
        Me.lblCounterMax = New System.Windows.Forms.Label
        Me.lblCounterCaption = New System.Windows.Forms.Label
        Me.lblInstruction = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'btnQuit
        '
        Me.btnQuit.Location = New System.Drawing.Point(532, 411)
        Me.btnQuit.Name = "btnQuit"
        Me.btnQuit.Size = New System.Drawing.Size(75, 23)
        Me.btnQuit.TabIndex = 0
        Me.btnQuit.Text = "Quit"
        Me.btnQuit.UseVisualStyleBackColor = True
        '
        'btnStart
        '
        Me.btnStart.Location = New System.Drawing.Point(354, 411)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(75, 23)
        Me.btnStart.TabIndex = 1
        Me.btnStart.Text = "Start"
        Me.btnStart.UseVisualStyleBackColor = True
        '
        'lblCounter
        '
        Me.lblCounter.AutoSize = True
        Me.lblCounter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCounter.Location = New System.Drawing.Point(175, 421)
        Me.lblCounter.Name = "lblCounter"
        Me.lblCounter.Size = New System.Drawing.Size(35, 15)
        Me.lblCounter.TabIndex = 2
        Me.lblCounter.Text = "Teller"
        '
        'txtMaxCounter
        '
        Me.txtMaxCounter.Location = New System.Drawing.Point(175, 445)
        Me.txtMaxCounter.Name = "txtMaxCounter"
        Me.txtMaxCounter.Size = New System.Drawing.Size(101, 20)
        Me.txtMaxCounter.TabIndex = 3
        '
        'lblCounterMax
        '
        Me.lblCounterMax.AutoSize = True
        Me.lblCounterMax.Location = New System.Drawing.Point(13, 448)
        Me.lblCounterMax.Name = "lblCounterMax"
        Me.lblCounterMax.Size = New System.Drawing.Size(143, 13)
        Me.lblCounterMax.TabIndex = 2
        Me.lblCounterMax.Text = "Geef aantal deeltjes (> 1000)"
        '
        'lblCounterCaption
        '
        Me.lblCounterCaption.AutoSize = True
        Me.lblCounterCaption.Location = New System.Drawing.Point(36, 421)
        Me.lblCounterCaption.Name = "lblCounterCaption"
        Me.lblCounterCaption.Size = New System.Drawing.Size(120, 13)
        Me.lblCounterCaption.TabIndex = 4
        Me.lblCounterCaption.Text = "Aantal deeltjes verwerkt"
        '
        'lblInstruction
        '
        Me.lblInstruction.AutoSize = True
        Me.lblInstruction.Location = New System.Drawing.Point(351, 448)
        Me.lblInstruction.Name = "lblInstruction"
        Me.lblInstruction.Size = New System.Drawing.Size(123, 13)
        Me.lblInstruction.TabIndex = 5
        Me.lblInstruction.Text = "Druk vervolgens op start"
        '
        'frmSimulatie
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.lblInstruction)
        Me.Controls.Add(Me.lblCounterCaption)
        Me.Controls.Add(Me.txtMaxCounter)
        Me.Controls.Add(Me.lblCounterMax)
        Me.Controls.Add(Me.lblCounter)
        Me.Controls.Add(Me.btnStart)
        Me.Controls.Add(Me.btnQuit)
        Me.Name = "frmSimulatie"
        Me.Text = "DLA Simulatie"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnQuit As System.Windows.Forms.Button
    Friend WithEvents btnStart As System.Windows.Forms.Button
    Friend WithEvents lblCounter As System.Windows.Forms.Label
    Friend WithEvents txtMaxCounter As System.Windows.Forms.TextBox
    Friend WithEvents lblCounterMax As System.Windows.Forms.Label
    Friend WithEvents lblCounterCaption As System.Windows.Forms.Label
    Friend WithEvents lblInstruction As System.Windows.Forms.Label

End Class
