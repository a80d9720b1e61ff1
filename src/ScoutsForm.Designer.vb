<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ScoutsForm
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
        Me.SaleTextBox = New System.Windows.Forms.TextBox()
        Me.GroupTextBox = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.OkButton = New System.Windows.Forms.Button()
        Me.TotalsButton = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'SaleTextBox
        '
        Me.SaleTextBox.Location = New System.Drawing.Point(176, 67)
        Me.SaleTextBox.Name = "SaleTextBox"
        Me.SaleTextBox.Size = New System.Drawing.Size(87, 20)
        Me.SaleTextBox.TabIndex = 3
        '
        'GroupTextBox
        '
        Me.GroupTextBox.Location = New System.Drawing.Point(176, 37)
        Me.GroupTextBox.Name = "GroupTextBox"
        Me.GroupTextBox.Size = New System.Drawing.Size(87, 20)
        Me.GroupTextBox.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(75, 69)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(76, 24)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "&Sales"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(46, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(105, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "&Group Number"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'OkButton
        '
        Me.OkButton.Location = New System.Drawing.Point(119, 131)
        Me.OkButton.Name = "OkButton"
        Me.OkButton.Size = New System.Drawing.Size(64, 37)
        Me.OkButton.TabIndex = 4
        Me.OkButton.Text = "&OK"
        '
        'TotalsButton
        '
        Me.TotalsButton.Location = New System.Drawing.Point(199, 131)
        Me.TotalsButton.Name = "TotalsButton"
        Me.TotalsButton.Size = New System.Drawing.Size(64, 37)
        Me.TotalsButton.TabIndex = 5
        Me.TotalsButton.Text = "Display &Totals"
        '
        'ScoutsForm
        '
        Me.AcceptButton = Me.OkButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(333, 211)
        Me.Controls.Add(Me.TotalsButton)
        Me.Controls.Add(Me.OkButton)
        Me.Controls.Add(Me.SaleTextBox)
        Me.Controls.Add(Me.GroupTextBox)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Name = "ScoutsForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Scout Raffle Ticket Sales"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SaleTextBox As System.Windows.Forms.TextBox
    Friend WithEvents GroupTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents OkButton As System.Windows.Forms.Button
    Friend WithEvents TotalsButton As System.Windows.Forms.Button

End Class
