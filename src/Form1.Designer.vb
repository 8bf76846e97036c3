<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Text13 = New System.Windows.Forms.TextBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.OpenFileDialog2 = New System.Windows.Forms.OpenFileDialog()
        Me.CodeErscheinung = New System.Windows.Forms.Button()
        Me.Ende = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.SuspendLayout()
        '
        'Text13
        '
        Me.Text13.Location = New System.Drawing.Point(845, 22)
        Me.Text13.Name = "Text13"
        Me.Text13.Size = New System.Drawing.Size(418, 20)
        Me.Text13.TabIndex = 0
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'OpenFileDialog2
        '
        Me.OpenFileDialog2.FileName = "OpenFileDialog2"
        '
        'CodeErscheinung
        '
        Me.CodeErscheinung.Location = New System.Drawing.Point(1218, 111)
        Me.CodeErscheinung.Name = "CodeErscheinung"
        Me.CodeErscheinung.Size = New System.Drawing.Size(45, 44)
        Me.CodeErscheinung.TabIndex = 52
        Me.CodeErscheinung.Text = "Code"
        Me.CodeErscheinung.UseVisualStyleBackColor = True
        '
        'Ende
        '
        Me.Ende.Location = New System.Drawing.Point(1133, 169)
        Me.Ende.Name = "Ende"
        Me.Ende.Size = New System.Drawing.Size(130, 44)
        Me.Ende.TabIndex = 55
        Me.Ende.Text = "Ende"
        Me.Ende.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(780, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(44, 13)
        Me.Label1.TabIndex = 56
        Me.Label1.Text = "gewählt"
        '
        'ListView1
        '
        Me.ListView1.Location = New System.Drawing.Point(12, 12)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(744, 202)
        Me.ListView1.TabIndex = 60
        Me.ListView1.UseCompatibleStateImageBehavior = False
        '
        'Form1
        '
        Me.ClientSize = New System.Drawing.Size(1275, 225)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Ende)
        Me.Controls.Add(Me.CodeErscheinung)
        Me.Controls.Add(Me.Text13)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Text As System.Windows.Forms.TextBox
    Friend WithEvents Text13 As System.Windows.Forms.TextBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents OpenFileDialog2 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents CodeErscheinung As System.Windows.Forms.Button
    Friend WithEvents Ende As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ListView1 As System.Windows.Forms.ListView

End Class
