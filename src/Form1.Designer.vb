<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.ToolStripContainer1 = New System.Windows.Forms.ToolStripContainer()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TableGridSizeSelector1 = New Solbevex.TableGridSizeSelector()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.TableGridSizeSelectorToolStripDropDownButton1 = New Solbevex.TableGridSizeSelectorToolStripDropDownButton()
        Me.TableGridSizeSelectorToolStripDropDownButton2 = New Solbevex.TableGridSizeSelectorToolStripDropDownButton()
        Me.ToolStripContainer1.ContentPanel.SuspendLayout()
        Me.ToolStripContainer1.TopToolStripPanel.SuspendLayout()
        Me.ToolStripContainer1.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStripContainer1
        '
        Me.ToolStripContainer1.BottomToolStripPanelVisible = False
        '
        'ToolStripContainer1.ContentPanel
        '
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.SplitContainer1)
        Me.ToolStripContainer1.ContentPanel.Size = New System.Drawing.Size(789, 397)
        Me.ToolStripContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStripContainer1.LeftToolStripPanelVisible = False
        Me.ToolStripContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripContainer1.Name = "ToolStripContainer1"
        Me.ToolStripContainer1.RightToolStripPanelVisible = False
        Me.ToolStripContainer1.Size = New System.Drawing.Size(789, 422)
        Me.ToolStripContainer1.TabIndex = 0
        Me.ToolStripContainer1.Text = "ToolStripContainer1"
        '
        'ToolStripContainer1.TopToolStripPanel
        '
        Me.ToolStripContainer1.TopToolStripPanel.Controls.Add(Me.ToolStrip1)
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer1.IsSplitterFixed = True
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.TextBox1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.TableGridSizeSelector1)
        Me.SplitContainer1.Size = New System.Drawing.Size(789, 397)
        Me.SplitContainer1.SplitterDistance = 608
        Me.SplitContainer1.SplitterWidth = 1
        Me.SplitContainer1.TabIndex = 0
        '
        'TextBox1
        '
        Me.TextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox1.Location = New System.Drawing.Point(0, 0)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1.Size = New System.Drawing.Size(608, 397)
        Me.TextBox1.TabIndex = 0
        '
        'TableGridSizeSelector1
        '
        Me.TableGridSizeSelector1.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.TableGridSizeSelector1.BoxHeight = 21
        Me.TableGridSizeSelector1.BoxWidth = 21
        Me.TableGridSizeSelector1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableGridSizeSelector1.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.TableGridSizeSelector1.Location = New System.Drawing.Point(0, 0)
        Me.TableGridSizeSelector1.Margins = 4
        Me.TableGridSizeSelector1.Name = "TableGridSizeSelector1"
        Me.TableGridSizeSelector1.Size = New System.Drawing.Size(180, 397)
        Me.TableGridSizeSelector1.TabIndex = 0
        Me.TableGridSizeSelector1.Text = "TableGridSizeSelector1"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TableGridSizeSelectorToolStripDropDownButton1, Me.TableGridSizeSelectorToolStripDropDownButton2})
        Me.ToolStrip1.Location = New System.Drawing.Point(3, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(70, 25)
        Me.ToolStrip1.TabIndex = 0
        '
        'TableGridSizeSelectorToolStripDropDownButton1
        '
        Me.TableGridSizeSelectorToolStripDropDownButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TableGridSizeSelectorToolStripDropDownButton1.DropDownSize = New System.Drawing.Size(200, 200)
        Me.TableGridSizeSelectorToolStripDropDownButton1.Image = CType(resources.GetObject("TableGridSizeSelectorToolStripDropDownButton1.Image"), System.Drawing.Image)
        Me.TableGridSizeSelectorToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TableGridSizeSelectorToolStripDropDownButton1.Name = "TableGridSizeSelectorToolStripDropDownButton1"
        Me.TableGridSizeSelectorToolStripDropDownButton1.Size = New System.Drawing.Size(29, 22)
        Me.TableGridSizeSelectorToolStripDropDownButton1.Text = "TableGridSizeSelectorToolStripDropDownButton1"
        '
        'TableGridSizeSelectorToolStripDropDownButton2
        '
        Me.TableGridSizeSelectorToolStripDropDownButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TableGridSizeSelectorToolStripDropDownButton2.DropDownSize = New System.Drawing.Size(398, 110)
        Me.TableGridSizeSelectorToolStripDropDownButton2.Image = CType(resources.GetObject("TableGridSizeSelectorToolStripDropDownButton2.Image"), System.Drawing.Image)
        Me.TableGridSizeSelectorToolStripDropDownButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TableGridSizeSelectorToolStripDropDownButton2.Name = "TableGridSizeSelectorToolStripDropDownButton2"
        Me.TableGridSizeSelectorToolStripDropDownButton2.Size = New System.Drawing.Size(29, 22)
        Me.TableGridSizeSelectorToolStripDropDownButton2.Text = "TableGridSizeSelectorToolStripDropDownButton2"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(789, 422)
        Me.Controls.Add(Me.ToolStripContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "Form1"
        Me.Text = "Grid Size Selector Example"
        Me.ToolStripContainer1.ContentPanel.ResumeLayout(False)
        Me.ToolStripContainer1.TopToolStripPanel.ResumeLayout(False)
        Me.ToolStripContainer1.TopToolStripPanel.PerformLayout()
        Me.ToolStripContainer1.ResumeLayout(False)
        Me.ToolStripContainer1.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToolStripContainer1 As System.Windows.Forms.ToolStripContainer
    Friend WithEvents SplitContainer1 As SplitContainer
    Friend WithEvents TableGridSizeSelector1 As Solbevex.TableGridSizeSelector
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents TableGridSizeSelectorToolStripDropDownButton1 As Solbevex.TableGridSizeSelectorToolStripDropDownButton
    Friend WithEvents TableGridSizeSelectorToolStripDropDownButton2 As Solbevex.TableGridSizeSelectorToolStripDropDownButton
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox

End Class
