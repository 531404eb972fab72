Partial Class GradientProgressBar
	Inherits System.Windows.Forms.UserControl

	Private components As System.ComponentModel.IContainer

	''' <see cref="System.Windows.Forms.UserControl.Dispose" />
	Protected Overrides Sub Dispose(ByVal e As Boolean)

		If e AndAlso components IsNot Nothing Then
			components.Dispose()
		End If

		MyBase.Dispose(e)

	End Sub

	Private Sub InitializeComponent()

		SuspendLayout()

		AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Name = "ExtendedProgressBar"
		Size = New Size(422, 50)
		ResumeLayout(False)

	End Sub

End Class
