<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCustomFields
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCustomFields))
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.PelleNiaField = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FishbowlField = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.lblNoCustomFields = New System.Windows.Forms.Label()
        Me.txtCustomFieldType = New System.Windows.Forms.TextBox()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DG
        '
        Me.DG.AllowUserToAddRows = False
        Me.DG.AllowUserToDeleteRows = False
        Me.DG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.PelleNiaField, Me.FishbowlField})
        Me.DG.Location = New System.Drawing.Point(13, 13)
        Me.DG.Name = "DG"
        Me.DG.RowHeadersVisible = False
        Me.DG.Size = New System.Drawing.Size(351, 301)
        Me.DG.TabIndex = 0
        '
        'PelleNiaField
        '
        Me.PelleNiaField.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.PelleNiaField.FillWeight = 50.0!
        Me.PelleNiaField.HeaderText = "PelleNia Field"
        Me.PelleNiaField.Name = "PelleNiaField"
        '
        'FishbowlField
        '
        Me.FishbowlField.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.FishbowlField.FillWeight = 50.0!
        Me.FishbowlField.HeaderText = "Fishbowl Field"
        Me.FishbowlField.Name = "FishbowlField"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(288, 332)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "Save"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(13, 332)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'lblNoCustomFields
        '
        Me.lblNoCustomFields.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.lblNoCustomFields.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNoCustomFields.ForeColor = System.Drawing.Color.White
        Me.lblNoCustomFields.Location = New System.Drawing.Point(15, 105)
        Me.lblNoCustomFields.Name = "lblNoCustomFields"
        Me.lblNoCustomFields.Size = New System.Drawing.Size(342, 66)
        Me.lblNoCustomFields.TabIndex = 83
        Me.lblNoCustomFields.Text = "You do not have any Custom Fields available for mapping." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Visit" &
    " the Administration > Custom Fields area on the PelleNia Website to switch on Cust" &
    "om Fields."
        Me.lblNoCustomFields.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNoCustomFields.Visible = False
        '
        'txtCustomFieldType
        '
        Me.txtCustomFieldType.Location = New System.Drawing.Point(133, 335)
        Me.txtCustomFieldType.Name = "txtCustomFieldType"
        Me.txtCustomFieldType.Size = New System.Drawing.Size(100, 20)
        Me.txtCustomFieldType.TabIndex = 84
        Me.txtCustomFieldType.Visible = False
        '
        'frmCustomFields
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(375, 369)
        Me.Controls.Add(Me.txtCustomFieldType)
        Me.Controls.Add(Me.lblNoCustomFields)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.DG)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCustomFields"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Custom Field Mapping"
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents DG As DataGridView
    Friend WithEvents btnOK As Button
    Friend WithEvents btnCancel As Button
    Friend WithEvents lblNoCustomFields As Label
    Friend WithEvents PelleNiaField As DataGridViewTextBoxColumn
    Friend WithEvents FishbowlField As DataGridViewComboBoxColumn
    Friend WithEvents txtCustomFieldType As TextBox
End Class
