<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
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
        Me.btnNum = New System.Windows.Forms.Button
        Me.btnBin = New System.Windows.Forms.Button
        Me.txtBox = New System.Windows.Forms.TextBox
        Me.lblMsg = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'btnNum
        '
        Me.btnNum.Location = New System.Drawing.Point(91, 86)
        Me.btnNum.Name = "btnNum"
        Me.btnNum.Size = New System.Drawing.Size(122, 35)
        Me.btnNum.TabIndex = 0
        Me.btnNum.Text = "ToDenary"
        Me.btnNum.UseVisualStyleBackColor = True
        '
        'btnBin
        '
        Me.btnBin.Location = New System.Drawing.Point(219, 86)
        Me.btnBin.Name = "btnBin"
        Me.btnBin.Size = New System.Drawing.Size(117, 35)
        Me.btnBin.TabIndex = 1
        Me.btnBin.Text = "ToBinary"
        Me.btnBin.UseVisualStyleBackColor = True
        '
        'txtBox
        '
        Me.txtBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtBox.Location = New System.Drawing.Point(34, 39)
        Me.txtBox.Name = "txtBox"
        Me.txtBox.Size = New System.Drawing.Size(357, 38)
        Me.txtBox.TabIndex = 0
        '
        'lblMsg
        '
        Me.lblMsg.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblMsg.ForeColor = System.Drawing.Color.Red
        Me.lblMsg.Location = New System.Drawing.Point(12, 9)
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.Size = New System.Drawing.Size(402, 27)
        Me.lblMsg.TabIndex = 3
        Me.lblMsg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(426, 146)
        Me.Controls.Add(Me.lblMsg)
        Me.Controls.Add(Me.txtBox)
        Me.Controls.Add(Me.btnBin)
        Me.Controls.Add(Me.btnNum)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Margin = New System.Windows.Forms.Padding(6)
        Me.Name = "Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Binary Converter"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnNum As System.Windows.Forms.Button
    Friend WithEvents btnBin As System.Windows.Forms.Button
    Friend WithEvents txtBox As System.Windows.Forms.TextBox
    Friend WithEvents lblMsg As System.Windows.Forms.Label

End Class
