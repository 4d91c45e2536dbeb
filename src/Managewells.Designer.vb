<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Managewells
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Managewells))
        Me.Wellstable = New SpreadsheetGear.Windows.Forms.WorkbookView()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Wellstable
        '
        Me.Wellstable.Location = New System.Drawing.Point(7, 45)
        Me.Wellstable.Name = "Wellstable"
        Me.Wellstable.Size = New System.Drawing.Size(1024, 503)
        Me.Wellstable.TabIndex = 0
        Me.Wellstable.WorkbookSetState = resources.GetString("Wellstable.WorkbookSetState")
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(7, 9)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(176, 29)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "OK (Save changes)"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.Red
        Me.Button2.Location = New System.Drawing.Point(189, 9)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(77, 29)
        Me.Button2.TabIndex = 2
        Me.Button2.Text = "Cancel"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(272, 9)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(189, 29)
        Me.Button3.TabIndex = 3
        Me.Button3.Text = "Paste from Clipboard"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(467, 9)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(189, 29)
        Me.Button4.TabIndex = 4
        Me.Button4.Text = "Copy to Clipboard"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Managewells
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1043, 560)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Wellstable)
        Me.Name = "Managewells"
        Me.Text = "Managewells"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Wellstable As SpreadsheetGear.Windows.Forms.WorkbookView
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
End Class
