<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCaptureSitnature
    Inherits NORVORA.myBaseForm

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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.MyInkCanvas1 = New J2_Ink_Canvas.myInkCanvas()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnCancel = New NORVORA.myCommonButton()
        Me.btnDone = New NORVORA.myCommonButton()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.pbClear = New NORVORA.myPictureButton()
        Me.pbUndo = New NORVORA.myPictureButton()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblSignitory = New NORVORA.myLabel()
        Me.txtSignitory = New NORVORA.myTextBox()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.MyInkCanvas1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.Controls.Add(Me.MyInkCanvas1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel3, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel4, 0, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(803, 450)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'MyInkCanvas1
        '
        Me.MyInkCanvas1.BackColor = System.Drawing.Color.Empty
        Me.MyInkCanvas1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MyInkCanvas1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MyInkCanvas1.Ink = System.Drawing.Color.Blue
        Me.MyInkCanvas1.Location = New System.Drawing.Point(3, 3)
        Me.MyInkCanvas1.Name = "MyInkCanvas1"
        Me.MyInkCanvas1.Size = New System.Drawing.Size(749, 375)
        Me.MyInkCanvas1.TabIndex = 0
        Me.MyInkCanvas1.TabStop = False
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.AutoSize = True
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel1.SetColumnSpan(Me.TableLayoutPanel2, 2)
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.Controls.Add(Me.btnCancel, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnDone, 1, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 416)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(797, 31)
        Me.TableLayoutPanel2.TabIndex = 1
        '
        'btnCancel
        '
        Me.btnCancel.CommonButtonText = NORVORA.myCommonButton.enumCommonButtons.Cancel
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(719, 3)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 25)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnDone
        '
        Me.btnDone.CommonButtonText = NORVORA.myCommonButton.enumCommonButtons.Done
        Me.btnDone.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnDone.Location = New System.Drawing.Point(638, 3)
        Me.btnDone.Name = "btnDone"
        Me.btnDone.Size = New System.Drawing.Size(75, 25)
        Me.btnDone.TabIndex = 0
        Me.btnDone.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.AutoSize = True
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.Controls.Add(Me.pbClear, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.pbUndo, 0, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(758, 3)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 3
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(42, 375)
        Me.TableLayoutPanel3.TabIndex = 2
        '
        'pbClear
        '
        Me.pbClear.AutoSize = True
        Me.pbClear.ImageResource = J2Resources.enumImages.Trash
        Me.pbClear.ImageResourceSize = New System.Drawing.Size(32, 32)
        Me.pbClear.Location = New System.Drawing.Point(3, 45)
        Me.pbClear.Name = "pbClear"
        Me.pbClear.ShadowSize = New System.Drawing.Size(2, 2)
        Me.pbClear.Size = New System.Drawing.Size(36, 36)
        Me.pbClear.TabIndex = 1
        '
        'pbUndo
        '
        Me.pbUndo.AutoSize = True
        Me.pbUndo.ImageResource = J2Resources.enumImages.UndoEdit
        Me.pbUndo.ImageResourceSize = New System.Drawing.Size(32, 32)
        Me.pbUndo.Location = New System.Drawing.Point(3, 3)
        Me.pbUndo.Name = "pbUndo"
        Me.pbUndo.ShadowSize = New System.Drawing.Size(2, 2)
        Me.pbUndo.Size = New System.Drawing.Size(36, 36)
        Me.pbUndo.TabIndex = 0
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.AutoSize = True
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.lblSignitory, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.txtSignitory, 1, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(3, 384)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(749, 26)
        Me.TableLayoutPanel4.TabIndex = 3
        '
        'lblSignitory
        '
        Me.lblSignitory.AutoSize = True
        Me.lblSignitory.Location = New System.Drawing.Point(3, 0)
        Me.lblSignitory.Name = "lblSignitory"
        Me.lblSignitory.Padding = New System.Windows.Forms.Padding(0, 6, 0, 0)
        Me.lblSignitory.Size = New System.Drawing.Size(51, 19)
        Me.lblSignitory.TabIndex = 0
        Me.lblSignitory.Text = "Signatory"
        '
        'txtSignitory
        '
        Me.txtSignitory.CueString = "Signitory Name"
        Me.txtSignitory.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSignitory.Location = New System.Drawing.Point(60, 3)
        Me.txtSignitory.Name = "txtSignitory"
        Me.txtSignitory.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.txtSignitory.Size = New System.Drawing.Size(686, 20)
        Me.txtSignitory.TabIndex = 1
        '
        'frmCaptureSitnature
        '
        Me.AcceptButton = Me.btnDone
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(803, 450)
        Me.ControlBox = False
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCaptureSitnature"
        Me.SecurityLevel = NORVORA.myBaseForm.enumFormSecurityLevel.CommonFunctions
        Me.Text = "eSigniture"
        Me.UserLevel = NORVORA.User.UserLevelFlag.ADMIN
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.MyInkCanvas1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents MyInkCanvas1 As J2_Ink_Canvas.myInkCanvas
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents btnCancel As NORVORA.myCommonButton
    Friend WithEvents btnDone As NORVORA.myCommonButton
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents pbClear As NORVORA.myPictureButton
    Friend WithEvents pbUndo As NORVORA.myPictureButton
    Friend WithEvents TableLayoutPanel4 As TableLayoutPanel
    Friend WithEvents lblSignitory As NORVORA.myLabel
    Friend WithEvents txtSignitory As NORVORA.myTextBox
End Class
