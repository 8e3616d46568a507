<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form6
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form6))
        Me.ListViewTiebreaker = New System.Windows.Forms.ListView()
        Me.ColumnHeaderPlayers = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeaderPoints = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeaderTiebreak = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.SuspendLayout()
        '
        'ListViewTiebreaker
        '
        Me.ListViewTiebreaker.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeaderPlayers, Me.ColumnHeaderPoints, Me.ColumnHeaderTiebreak})
        Me.ListViewTiebreaker.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListViewTiebreaker.FullRowSelect = True
        Me.ListViewTiebreaker.GridLines = True
        Me.ListViewTiebreaker.Location = New System.Drawing.Point(0, 0)
        Me.ListViewTiebreaker.Name = "ListViewTiebreaker"
        Me.ListViewTiebreaker.Size = New System.Drawing.Size(284, 261)
        Me.ListViewTiebreaker.TabIndex = 0
        Me.ListViewTiebreaker.UseCompatibleStateImageBehavior = False
        Me.ListViewTiebreaker.View = System.Windows.Forms.View.Details
        '
        'ColumnHeaderPlayers
        '
        Me.ColumnHeaderPlayers.Text = "Players"
        Me.ColumnHeaderPlayers.Width = 140
        '
        'ColumnHeaderPoints
        '
        Me.ColumnHeaderPoints.Text = "Points"
        Me.ColumnHeaderPoints.Width = 65
        '
        'ColumnHeaderTiebreak
        '
        Me.ColumnHeaderTiebreak.Text = "Tiebreak"
        Me.ColumnHeaderTiebreak.Width = 65
        '
        'Form6
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 261)
        Me.Controls.Add(Me.ListViewTiebreaker)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form6"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tiebreaker"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ListViewTiebreaker As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeaderPlayers As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeaderPoints As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeaderTiebreak As System.Windows.Forms.ColumnHeader
End Class
