<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormEmailTemplate
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        WebBrowser1 = New Windows.Forms.WebBrowser()
        SuspendLayout()
        ' 
        ' WebBrowser1
        ' 
        WebBrowser1.Dock = Windows.Forms.DockStyle.Fill
        WebBrowser1.Location = New Point(0, 0)
        WebBrowser1.MinimumSize = New Size(20, 20)
        WebBrowser1.Name = "WebBrowser1"
        WebBrowser1.Size = New Size(961, 661)
        WebBrowser1.TabIndex = 1
        ' 
        ' FormEmailTemplate
        ' 
        AutoScaleDimensions = New SizeF(8F, 16F)
        AutoScaleMode = Windows.Forms.AutoScaleMode.Font
        ClientSize = New Size(961, 661)
        Controls.Add(WebBrowser1)
        Name = "FormEmailTemplate"
        Text = "FormEmailTemplate"
        ResumeLayout(False)
    End Sub

    Friend WithEvents WebBrowser1 As WebBrowser
End Class
