<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmGrelha
    Inherits Syncfusion.Windows.Forms.Tools.RibbonForm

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
        Me.Grid = New Syncfusion.Windows.Forms.Grid.Grouping.GridGroupingControl()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Grid
        '
        Me.Grid.AllowedOptimizations = Syncfusion.Grouping.EngineOptimizations.DisableCounters
        Me.Grid.AlphaBlendSelectionColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Grid.BackColor = System.Drawing.SystemColors.Window
        Me.Grid.ChildGroupOptions.ShowCaption = False
        Me.Grid.ChildGroupOptions.ShowSummaries = False
        Me.Grid.ColorStyles = Syncfusion.Windows.Forms.ColorStyles.SilverBlue
        Me.Grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid.GridOfficeScrollBars = Syncfusion.Windows.Forms.OfficeScrollBars.Metro
        Me.Grid.GridVisualStyles = Syncfusion.Windows.Forms.GridVisualStyles.Metro
        Me.Grid.Location = New System.Drawing.Point(6, 1)
        Me.Grid.Name = "Grid"
        Me.Grid.NestedTableGroupOptions.ShowCaption = False
        Me.Grid.NestedTableGroupOptions.ShowSummaries = False
        Me.Grid.ShowCurrentCellBorderBehavior = Syncfusion.Windows.Forms.Grid.GridShowCurrentCellBorder.Office2016
        Me.Grid.Size = New System.Drawing.Size(288, 293)
        Me.Grid.TabIndex = 3
        Me.Grid.TableDescriptor.AllowNew = False
        Me.Grid.TableDescriptor.AllowRemove = False
        Me.Grid.TableDescriptor.TableOptions.CaptionRowHeight = 32
        Me.Grid.TableDescriptor.TableOptions.ColumnHeaderRowHeight = 28
        Me.Grid.TableDescriptor.TableOptions.RecordRowHeight = 28
        Me.Grid.TableOptions.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Grid.TableOptions.SelectionTextColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Grid.Text = "GridGroupingControl1"
        Me.Grid.TopLevelGroupOptions.CaptionText = "{TableName}: {RecordCount} Items é este"
        Me.Grid.UseRightToLeftCompatibleTextBox = True
        Me.Grid.VersionInfo = "16.2460.0.41"
        '
        'FrmGrelha
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(300, 300)
        Me.Controls.Add(Me.Grid)
        Me.Name = "FrmGrelha"
        Me.Text = "Form2"
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Grid As Syncfusion.Windows.Forms.Grid.Grouping.GridGroupingControl
End Class
