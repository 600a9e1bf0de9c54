<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCars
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
        Me.cboCar = New System.Windows.Forms.ComboBox
        Me.picCar = New System.Windows.Forms.PictureBox
        Me.lblcar = New System.Windows.Forms.Label
        Me.btnClear = New System.Windows.Forms.Button
        CType(Me.picCar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cboCar
        '
        Me.cboCar.FormattingEnabled = True
        Me.cboCar.Location = New System.Drawing.Point(12, 18)
        Me.cboCar.Name = "cboCar"
        Me.cboCar.Size = New System.Drawing.Size(190, 28)
        Me.cboCar.TabIndex = 0
        '
        'picCar
        '
        Me.picCar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picCar.Location = New System.Drawing.Point(223, 18)
        Me.picCar.Name = "picCar"
        Me.picCar.Size = New System.Drawing.Size(120, 60)
        Me.picCar.TabIndex = 1
        Me.picCar.TabStop = False
        '
        'lblcar
        '
        Me.lblcar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblcar.Location = New System.Drawing.Point(11, 59)
        Me.lblcar.Name = "lblcar"
        Me.lblcar.Size = New System.Drawing.Size(190, 99)
        Me.lblcar.TabIndex = 2
        Me.lblcar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnClear
        '
        Me.btnClear.Location = New System.Drawing.Point(270, 130)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(73, 28)
        Me.btnClear.TabIndex = 3
        Me.btnClear.Text = "Clear"
        Me.btnClear.UseVisualStyleBackColor = True
        '
        'FrmCars
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(364, 178)
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.lblcar)
        Me.Controls.Add(Me.picCar)
        Me.Controls.Add(Me.cboCar)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "FrmCars"
        Me.Text = "Car Facts"
        CType(Me.picCar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cboCar As System.Windows.Forms.ComboBox
    Friend WithEvents picCar As System.Windows.Forms.PictureBox
    Friend WithEvents lblcar As System.Windows.Forms.Label
    Friend WithEvents btnClear As System.Windows.Forms.Button

End Class
