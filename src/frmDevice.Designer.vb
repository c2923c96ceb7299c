<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDevice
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDevice))
        Me.txtDeviceManufacturer = New System.Windows.Forms.TextBox()
        Me.txtDeviceModel = New System.Windows.Forms.TextBox()
        Me.txtDeviceDescription = New System.Windows.Forms.TextBox()
        Me.btnAddDevice = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.rbAddHearingAid = New System.Windows.Forms.RadioButton()
        Me.rbAddCochlearImplant = New System.Windows.Forms.RadioButton()
        Me.rbAddCIProcessor = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnUpdateDevice = New System.Windows.Forms.Button()
        Me.lblDeviceID = New System.Windows.Forms.Label()
        Me.numSortID = New System.Windows.Forms.NumericUpDown()
        Me.gbSortID = New System.Windows.Forms.GroupBox()
        CType(Me.numSortID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbSortID.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtDeviceManufacturer
        '
        Me.txtDeviceManufacturer.Location = New System.Drawing.Point(92, 23)
        Me.txtDeviceManufacturer.Name = "txtDeviceManufacturer"
        Me.txtDeviceManufacturer.Size = New System.Drawing.Size(349, 20)
        Me.txtDeviceManufacturer.TabIndex = 0
        '
        'txtDeviceModel
        '
        Me.txtDeviceModel.Location = New System.Drawing.Point(92, 62)
        Me.txtDeviceModel.Name = "txtDeviceModel"
        Me.txtDeviceModel.Size = New System.Drawing.Size(349, 20)
        Me.txtDeviceModel.TabIndex = 1
        '
        'txtDeviceDescription
        '
        Me.txtDeviceDescription.Location = New System.Drawing.Point(92, 100)
        Me.txtDeviceDescription.Multiline = True
        Me.txtDeviceDescription.Name = "txtDeviceDescription"
        Me.txtDeviceDescription.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDeviceDescription.Size = New System.Drawing.Size(349, 58)
        Me.txtDeviceDescription.TabIndex = 2
        '
        'btnAddDevice
        '
        Me.btnAddDevice.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAddDevice.Location = New System.Drawing.Point(90, 224)
        Me.btnAddDevice.Name = "btnAddDevice"
        Me.btnAddDevice.Size = New System.Drawing.Size(114, 48)
        Me.btnAddDevice.TabIndex = 191
        Me.btnAddDevice.Text = "OK"
        Me.btnAddDevice.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(222, 224)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(97, 48)
        Me.btnCancel.TabIndex = 192
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 13)
        Me.Label1.TabIndex = 193
        Me.Label1.Text = "Company:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(16, 65)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 13)
        Me.Label2.TabIndex = 194
        Me.Label2.Text = "Model:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(16, 103)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(63, 13)
        Me.Label3.TabIndex = 195
        Me.Label3.Text = "Description:"
        '
        'rbAddHearingAid
        '
        Me.rbAddHearingAid.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.rbAddHearingAid.AutoSize = True
        Me.rbAddHearingAid.Location = New System.Drawing.Point(90, 165)
        Me.rbAddHearingAid.Name = "rbAddHearingAid"
        Me.rbAddHearingAid.Size = New System.Drawing.Size(80, 17)
        Me.rbAddHearingAid.TabIndex = 196
        Me.rbAddHearingAid.TabStop = True
        Me.rbAddHearingAid.Text = "Hearing Aid"
        Me.rbAddHearingAid.UseVisualStyleBackColor = True
        '
        'rbAddCochlearImplant
        '
        Me.rbAddCochlearImplant.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.rbAddCochlearImplant.AutoSize = True
        Me.rbAddCochlearImplant.Location = New System.Drawing.Point(90, 183)
        Me.rbAddCochlearImplant.Name = "rbAddCochlearImplant"
        Me.rbAddCochlearImplant.Size = New System.Drawing.Size(104, 17)
        Me.rbAddCochlearImplant.TabIndex = 197
        Me.rbAddCochlearImplant.TabStop = True
        Me.rbAddCochlearImplant.Text = "Cochlear Implant"
        Me.rbAddCochlearImplant.UseVisualStyleBackColor = True
        '
        'rbAddCIProcessor
        '
        Me.rbAddCIProcessor.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.rbAddCIProcessor.AutoSize = True
        Me.rbAddCIProcessor.Location = New System.Drawing.Point(90, 201)
        Me.rbAddCIProcessor.Name = "rbAddCIProcessor"
        Me.rbAddCIProcessor.Size = New System.Drawing.Size(85, 17)
        Me.rbAddCIProcessor.TabIndex = 198
        Me.rbAddCIProcessor.TabStop = True
        Me.rbAddCIProcessor.Text = "CI Processor"
        Me.rbAddCIProcessor.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(16, 167)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(34, 13)
        Me.Label4.TabIndex = 199
        Me.Label4.Text = "Type:"
        '
        'btnUpdateDevice
        '
        Me.btnUpdateDevice.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnUpdateDevice.Location = New System.Drawing.Point(90, 224)
        Me.btnUpdateDevice.Name = "btnUpdateDevice"
        Me.btnUpdateDevice.Size = New System.Drawing.Size(114, 48)
        Me.btnUpdateDevice.TabIndex = 200
        Me.btnUpdateDevice.Text = "OK"
        Me.btnUpdateDevice.UseVisualStyleBackColor = True
        '
        'lblDeviceID
        '
        Me.lblDeviceID.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblDeviceID.AutoSize = True
        Me.lblDeviceID.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblDeviceID.Location = New System.Drawing.Point(128, 25)
        Me.lblDeviceID.Name = "lblDeviceID"
        Me.lblDeviceID.Size = New System.Drawing.Size(30, 13)
        Me.lblDeviceID.TabIndex = 201
        Me.lblDeviceID.Text = "temp"
        '
        'numSortID
        '
        Me.numSortID.Location = New System.Drawing.Point(15, 22)
        Me.numSortID.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.numSortID.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numSortID.Name = "numSortID"
        Me.numSortID.Size = New System.Drawing.Size(54, 20)
        Me.numSortID.TabIndex = 204
        Me.numSortID.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'gbSortID
        '
        Me.gbSortID.Controls.Add(Me.numSortID)
        Me.gbSortID.Controls.Add(Me.lblDeviceID)
        Me.gbSortID.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.gbSortID.Location = New System.Drawing.Point(259, 167)
        Me.gbSortID.Name = "gbSortID"
        Me.gbSortID.Size = New System.Drawing.Size(182, 53)
        Me.gbSortID.TabIndex = 205
        Me.gbSortID.TabStop = False
        Me.gbSortID.Text = "SortID"
        '
        'frmDevice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(465, 278)
        Me.Controls.Add(Me.gbSortID)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.rbAddCIProcessor)
        Me.Controls.Add(Me.rbAddCochlearImplant)
        Me.Controls.Add(Me.rbAddHearingAid)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.txtDeviceDescription)
        Me.Controls.Add(Me.txtDeviceModel)
        Me.Controls.Add(Me.txtDeviceManufacturer)
        Me.Controls.Add(Me.btnUpdateDevice)
        Me.Controls.Add(Me.btnAddDevice)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmDevice"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Add Device"
        CType(Me.numSortID, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbSortID.ResumeLayout(False)
        Me.gbSortID.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtDeviceManufacturer As System.Windows.Forms.TextBox
    Friend WithEvents txtDeviceModel As System.Windows.Forms.TextBox
    Friend WithEvents txtDeviceDescription As System.Windows.Forms.TextBox
    Friend WithEvents btnAddDevice As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents rbAddHearingAid As System.Windows.Forms.RadioButton
    Friend WithEvents rbAddCochlearImplant As System.Windows.Forms.RadioButton
    Friend WithEvents rbAddCIProcessor As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnUpdateDevice As System.Windows.Forms.Button
    Friend WithEvents lblDeviceID As System.Windows.Forms.Label
    Friend WithEvents numSortID As System.Windows.Forms.NumericUpDown
    Friend WithEvents gbSortID As System.Windows.Forms.GroupBox
End Class
