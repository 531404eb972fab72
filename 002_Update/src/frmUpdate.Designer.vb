Partial Public Class frmUpdate
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents lblUpdateStatus As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lblUpdateStatus = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lblUpdateStatus
        '
        Me.lblUpdateStatus.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUpdateStatus.ForeColor = System.Drawing.Color.Blue
        Me.lblUpdateStatus.Location = New System.Drawing.Point(4, 6)
        Me.lblUpdateStatus.Name = "lblUpdateStatus"
        Me.lblUpdateStatus.Size = New System.Drawing.Size(436, 56)
        Me.lblUpdateStatus.TabIndex = 0
        Me.lblUpdateStatus.Text = "Starting Update Process ..."
        Me.lblUpdateStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmUpdate
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(442, 69)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblUpdateStatus)
        Me.Name = "frmUpdate"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Product Update"
        Me.ResumeLayout(False)

    End Sub

End Class
