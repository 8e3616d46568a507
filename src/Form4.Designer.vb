<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form4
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form4))
        Me.LabelMacro1 = New System.Windows.Forms.Label()
        Me.TextBoxMacro1 = New System.Windows.Forms.TextBox()
        Me.LabelMacro2 = New System.Windows.Forms.Label()
        Me.TextBoxMacro2 = New System.Windows.Forms.TextBox()
        Me.LabelMacro3 = New System.Windows.Forms.Label()
        Me.TextBoxMacro3 = New System.Windows.Forms.TextBox()
        Me.LabelMacro4 = New System.Windows.Forms.Label()
        Me.TextBoxMacro4 = New System.Windows.Forms.TextBox()
        Me.LabelMacro5 = New System.Windows.Forms.Label()
        Me.TextBoxMacro5 = New System.Windows.Forms.TextBox()
        Me.LabelMacro6 = New System.Windows.Forms.Label()
        Me.TextBoxMacro6 = New System.Windows.Forms.TextBox()
        Me.LabelMacro7 = New System.Windows.Forms.Label()
        Me.TextBoxMacro7 = New System.Windows.Forms.TextBox()
        Me.LabelMacro8 = New System.Windows.Forms.Label()
        Me.TextBoxMacro8 = New System.Windows.Forms.TextBox()
        Me.LabelMacro9 = New System.Windows.Forms.Label()
        Me.TextBoxMacro9 = New System.Windows.Forms.TextBox()
        Me.btnSaveMacros = New System.Windows.Forms.Button()
        Me.btnCancelMacros = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LabelMacro1
        '
        Me.LabelMacro1.AutoSize = True
        Me.LabelMacro1.Location = New System.Drawing.Point(12, 9)
        Me.LabelMacro1.Name = "LabelMacro1"
        Me.LabelMacro1.Text = "Macro 1"
        '
        'TextBoxMacro1
        '
        Me.TextBoxMacro1.Location = New System.Drawing.Point(12, 25)
        Me.TextBoxMacro1.Multiline = True
        Me.TextBoxMacro1.Name = "TextBoxMacro1"
        Me.TextBoxMacro1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxMacro1.Size = New System.Drawing.Size(200, 84)
        Me.TextBoxMacro1.TabIndex = 0
        '
        'LabelMacro2
        '
        Me.LabelMacro2.AutoSize = True
        Me.LabelMacro2.Location = New System.Drawing.Point(222, 9)
        Me.LabelMacro2.Name = "LabelMacro2"
        Me.LabelMacro2.Text = "Macro 2"
        '
        'TextBoxMacro2
        '
        Me.TextBoxMacro2.Location = New System.Drawing.Point(222, 25)
        Me.TextBoxMacro2.Multiline = True
        Me.TextBoxMacro2.Name = "TextBoxMacro2"
        Me.TextBoxMacro2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxMacro2.Size = New System.Drawing.Size(200, 84)
        Me.TextBoxMacro2.TabIndex = 1
        '
        'LabelMacro3
        '
        Me.LabelMacro3.AutoSize = True
        Me.LabelMacro3.Location = New System.Drawing.Point(432, 9)
        Me.LabelMacro3.Name = "LabelMacro3"
        Me.LabelMacro3.Text = "Macro 3"
        '
        'TextBoxMacro3
        '
        Me.TextBoxMacro3.Location = New System.Drawing.Point(432, 25)
        Me.TextBoxMacro3.Multiline = True
        Me.TextBoxMacro3.Name = "TextBoxMacro3"
        Me.TextBoxMacro3.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxMacro3.Size = New System.Drawing.Size(200, 84)
        Me.TextBoxMacro3.TabIndex = 2
        '
        'LabelMacro4
        '
        Me.LabelMacro4.AutoSize = True
        Me.LabelMacro4.Location = New System.Drawing.Point(12, 119)
        Me.LabelMacro4.Name = "LabelMacro4"
        Me.LabelMacro4.Text = "Macro 4"
        '
        'TextBoxMacro4
        '
        Me.TextBoxMacro4.Location = New System.Drawing.Point(12, 135)
        Me.TextBoxMacro4.Multiline = True
        Me.TextBoxMacro4.Name = "TextBoxMacro4"
        Me.TextBoxMacro4.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxMacro4.Size = New System.Drawing.Size(200, 84)
        Me.TextBoxMacro4.TabIndex = 3
        '
        'LabelMacro5
        '
        Me.LabelMacro5.AutoSize = True
        Me.LabelMacro5.Location = New System.Drawing.Point(222, 119)
        Me.LabelMacro5.Name = "LabelMacro5"
        Me.LabelMacro5.Text = "Macro 5"
        '
        'TextBoxMacro5
        '
        Me.TextBoxMacro5.Location = New System.Drawing.Point(222, 135)
        Me.TextBoxMacro5.Multiline = True
        Me.TextBoxMacro5.Name = "TextBoxMacro5"
        Me.TextBoxMacro5.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxMacro5.Size = New System.Drawing.Size(200, 84)
        Me.TextBoxMacro5.TabIndex = 4
        '
        'LabelMacro6
        '
        Me.LabelMacro6.AutoSize = True
        Me.LabelMacro6.Location = New System.Drawing.Point(432, 119)
        Me.LabelMacro6.Name = "LabelMacro6"
        Me.LabelMacro6.Text = "Macro 6"
        '
        'TextBoxMacro6
        '
        Me.TextBoxMacro6.Location = New System.Drawing.Point(432, 135)
        Me.TextBoxMacro6.Multiline = True
        Me.TextBoxMacro6.Name = "TextBoxMacro6"
        Me.TextBoxMacro6.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxMacro6.Size = New System.Drawing.Size(200, 84)
        Me.TextBoxMacro6.TabIndex = 5
        '
        'LabelMacro7
        '
        Me.LabelMacro7.AutoSize = True
        Me.LabelMacro7.Location = New System.Drawing.Point(12, 229)
        Me.LabelMacro7.Name = "LabelMacro7"
        Me.LabelMacro7.Text = "Macro 7"
        '
        'TextBoxMacro7
        '
        Me.TextBoxMacro7.Location = New System.Drawing.Point(12, 245)
        Me.TextBoxMacro7.Multiline = True
        Me.TextBoxMacro7.Name = "TextBoxMacro7"
        Me.TextBoxMacro7.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxMacro7.Size = New System.Drawing.Size(200, 84)
        Me.TextBoxMacro7.TabIndex = 6
        '
        'LabelMacro8
        '
        Me.LabelMacro8.AutoSize = True
        Me.LabelMacro8.Location = New System.Drawing.Point(222, 229)
        Me.LabelMacro8.Name = "LabelMacro8"
        Me.LabelMacro8.Text = "Macro 8"
        '
        'TextBoxMacro8
        '
        Me.TextBoxMacro8.Location = New System.Drawing.Point(222, 245)
        Me.TextBoxMacro8.Multiline = True
        Me.TextBoxMacro8.Name = "TextBoxMacro8"
        Me.TextBoxMacro8.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxMacro8.Size = New System.Drawing.Size(200, 84)
        Me.TextBoxMacro8.TabIndex = 7
        '
        'LabelMacro9
        '
        Me.LabelMacro9.AutoSize = True
        Me.LabelMacro9.Location = New System.Drawing.Point(432, 229)
        Me.LabelMacro9.Name = "LabelMacro9"
        Me.LabelMacro9.Text = "Macro 9"
        '
        'TextBoxMacro9
        '
        Me.TextBoxMacro9.Location = New System.Drawing.Point(432, 245)
        Me.TextBoxMacro9.Multiline = True
        Me.TextBoxMacro9.Name = "TextBoxMacro9"
        Me.TextBoxMacro9.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxMacro9.Size = New System.Drawing.Size(200, 84)
        Me.TextBoxMacro9.TabIndex = 8
        '
        'btnSaveMacros
        '
        Me.btnSaveMacros.Location = New System.Drawing.Point(462, 345)
        Me.btnSaveMacros.Name = "btnSaveMacros"
        Me.btnSaveMacros.Size = New System.Drawing.Size(75, 23)
        Me.btnSaveMacros.TabIndex = 9
        Me.btnSaveMacros.Text = "Save"
        Me.btnSaveMacros.UseVisualStyleBackColor = True
        '
        'btnCancelMacros
        '
        Me.btnCancelMacros.Location = New System.Drawing.Point(547, 345)
        Me.btnCancelMacros.Name = "btnCancelMacros"
        Me.btnCancelMacros.Size = New System.Drawing.Size(75, 23)
        Me.btnCancelMacros.TabIndex = 10
        Me.btnCancelMacros.Text = "Cancel"
        Me.btnCancelMacros.UseVisualStyleBackColor = True
        '
        'Form4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(634, 380)
        Me.Controls.Add(Me.LabelMacro1)
        Me.Controls.Add(Me.TextBoxMacro1)
        Me.Controls.Add(Me.LabelMacro2)
        Me.Controls.Add(Me.TextBoxMacro2)
        Me.Controls.Add(Me.LabelMacro3)
        Me.Controls.Add(Me.TextBoxMacro3)
        Me.Controls.Add(Me.LabelMacro4)
        Me.Controls.Add(Me.TextBoxMacro4)
        Me.Controls.Add(Me.LabelMacro5)
        Me.Controls.Add(Me.TextBoxMacro5)
        Me.Controls.Add(Me.LabelMacro6)
        Me.Controls.Add(Me.TextBoxMacro6)
        Me.Controls.Add(Me.LabelMacro7)
        Me.Controls.Add(Me.TextBoxMacro7)
        Me.Controls.Add(Me.LabelMacro8)
        Me.Controls.Add(Me.TextBoxMacro8)
        Me.Controls.Add(Me.LabelMacro9)
        Me.Controls.Add(Me.TextBoxMacro9)
        Me.Controls.Add(Me.btnSaveMacros)
        Me.Controls.Add(Me.btnCancelMacros)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form4"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Macro Settings"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelMacro1 As System.Windows.Forms.Label
    Friend WithEvents TextBoxMacro1 As System.Windows.Forms.TextBox
    Friend WithEvents LabelMacro2 As System.Windows.Forms.Label
    Friend WithEvents TextBoxMacro2 As System.Windows.Forms.TextBox
    Friend WithEvents LabelMacro3 As System.Windows.Forms.Label
    Friend WithEvents TextBoxMacro3 As System.Windows.Forms.TextBox
    Friend WithEvents LabelMacro4 As System.Windows.Forms.Label
    Friend WithEvents TextBoxMacro4 As System.Windows.Forms.TextBox
    Friend WithEvents LabelMacro5 As System.Windows.Forms.Label
    Friend WithEvents TextBoxMacro5 As System.Windows.Forms.TextBox
    Friend WithEvents LabelMacro6 As System.Windows.Forms.Label
    Friend WithEvents TextBoxMacro6 As System.Windows.Forms.TextBox
    Friend WithEvents LabelMacro7 As System.Windows.Forms.Label
    Friend WithEvents TextBoxMacro7 As System.Windows.Forms.TextBox
    Friend WithEvents LabelMacro8 As System.Windows.Forms.Label
    Friend WithEvents TextBoxMacro8 As System.Windows.Forms.TextBox
    Friend WithEvents LabelMacro9 As System.Windows.Forms.Label
    Friend WithEvents TextBoxMacro9 As System.Windows.Forms.TextBox
    Friend WithEvents btnSaveMacros As System.Windows.Forms.Button
    Friend WithEvents btnCancelMacros As System.Windows.Forms.Button
End Class
