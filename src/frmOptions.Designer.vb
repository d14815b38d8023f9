<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptions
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
        Me.tabPricing = New System.Windows.Forms.TabPage()
        Me.grpLicence = New System.Windows.Forms.GroupBox()
        Me.btnRequestLicence = New System.Windows.Forms.Button()
        Me.licence_machine = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.licence_expiry_date = New System.Windows.Forms.Label()
        Me.licence_status = New System.Windows.Forms.Label()
        Me.licence_version = New System.Windows.Forms.Label()
        Me.licence_customer_name = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.btnSaveOverride = New System.Windows.Forms.Button()
        Me.btnLoad = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.matrix_custom_list = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.matrix_custom_value = New System.Windows.Forms.ComboBox()
        Me.excluded_items = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.labcents = New System.Windows.Forms.Label()
        Me.rounding_cents = New System.Windows.Forms.TextBox()
        Me.rounding = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.PriceLevelFQtyBreak5 = New System.Windows.Forms.TextBox()
        Me.PriceLevelFQtyBreak4 = New System.Windows.Forms.TextBox()
        Me.PriceLevelFQtyBreak3 = New System.Windows.Forms.TextBox()
        Me.PriceLevelFQtyBreak2 = New System.Windows.Forms.TextBox()
        Me.PriceLevelFQtyBreak1 = New System.Windows.Forms.TextBox()
        Me.PriceLevelEQtyBreak5 = New System.Windows.Forms.TextBox()
        Me.PriceLevelEQtyBreak4 = New System.Windows.Forms.TextBox()
        Me.PriceLevelEQtyBreak3 = New System.Windows.Forms.TextBox()
        Me.PriceLevelEQtyBreak2 = New System.Windows.Forms.TextBox()
        Me.PriceLevelEQtyBreak1 = New System.Windows.Forms.TextBox()
        Me.PriceLevelDQtyBreak5 = New System.Windows.Forms.TextBox()
        Me.PriceLevelDQtyBreak4 = New System.Windows.Forms.TextBox()
        Me.PriceLevelDQtyBreak3 = New System.Windows.Forms.TextBox()
        Me.PriceLevelDQtyBreak2 = New System.Windows.Forms.TextBox()
        Me.PriceLevelDQtyBreak1 = New System.Windows.Forms.TextBox()
        Me.PriceLevelCQtyBreak5 = New System.Windows.Forms.TextBox()
        Me.PriceLevelCQtyBreak4 = New System.Windows.Forms.TextBox()
        Me.PriceLevelCQtyBreak3 = New System.Windows.Forms.TextBox()
        Me.PriceLevelCQtyBreak2 = New System.Windows.Forms.TextBox()
        Me.PriceLevelCQtyBreak1 = New System.Windows.Forms.TextBox()
        Me.PriceLevelBQtyBreak5 = New System.Windows.Forms.TextBox()
        Me.PriceLevelBQtyBreak4 = New System.Windows.Forms.TextBox()
        Me.PriceLevelBQtyBreak3 = New System.Windows.Forms.TextBox()
        Me.PriceLevelBQtyBreak2 = New System.Windows.Forms.TextBox()
        Me.PriceLevelBQtyBreak1 = New System.Windows.Forms.TextBox()
        Me.PriceLevelAQtyBreak5 = New System.Windows.Forms.TextBox()
        Me.PriceLevelAQtyBreak4 = New System.Windows.Forms.TextBox()
        Me.PriceLevelAQtyBreak3 = New System.Windows.Forms.TextBox()
        Me.PriceLevelAQtyBreak2 = New System.Windows.Forms.TextBox()
        Me.PriceLevelAQtyBreak1 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.QtyLevel4 = New System.Windows.Forms.Label()
        Me.QtyLevel3 = New System.Windows.Forms.Label()
        Me.QtyLevel2 = New System.Windows.Forms.Label()
        Me.QtyLevel1 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.labPriceLevel1 = New System.Windows.Forms.Label()
        Me.RatesBasedOn = New System.Windows.Forms.ComboBox()
        Me.PricingRates = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tabMYOBPricing = New System.Windows.Forms.TabControl()
        Me.dgvOverride = New System.Windows.Forms.DataGridView()
        Me.base = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.qty1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.qty2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.qty3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.qty4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tabPricing.SuspendLayout()
        Me.grpLicence.SuspendLayout()
        Me.tabMYOBPricing.SuspendLayout()
        CType(Me.dgvOverride, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tabPricing
        '
        Me.tabPricing.Controls.Add(Me.dgvOverride)
        Me.tabPricing.Controls.Add(Me.grpLicence)
        Me.tabPricing.Controls.Add(Me.btnSaveOverride)
        Me.tabPricing.Controls.Add(Me.btnLoad)
        Me.tabPricing.Controls.Add(Me.Label12)
        Me.tabPricing.Controls.Add(Me.matrix_custom_list)
        Me.tabPricing.Controls.Add(Me.Label11)
        Me.tabPricing.Controls.Add(Me.matrix_custom_value)
        Me.tabPricing.Controls.Add(Me.excluded_items)
        Me.tabPricing.Controls.Add(Me.Label10)
        Me.tabPricing.Controls.Add(Me.labcents)
        Me.tabPricing.Controls.Add(Me.rounding_cents)
        Me.tabPricing.Controls.Add(Me.rounding)
        Me.tabPricing.Controls.Add(Me.Label9)
        Me.tabPricing.Controls.Add(Me.PriceLevelFQtyBreak5)
        Me.tabPricing.Controls.Add(Me.PriceLevelFQtyBreak4)
        Me.tabPricing.Controls.Add(Me.PriceLevelFQtyBreak3)
        Me.tabPricing.Controls.Add(Me.PriceLevelFQtyBreak2)
        Me.tabPricing.Controls.Add(Me.PriceLevelFQtyBreak1)
        Me.tabPricing.Controls.Add(Me.PriceLevelEQtyBreak5)
        Me.tabPricing.Controls.Add(Me.PriceLevelEQtyBreak4)
        Me.tabPricing.Controls.Add(Me.PriceLevelEQtyBreak3)
        Me.tabPricing.Controls.Add(Me.PriceLevelEQtyBreak2)
        Me.tabPricing.Controls.Add(Me.PriceLevelEQtyBreak1)
        Me.tabPricing.Controls.Add(Me.PriceLevelDQtyBreak5)
        Me.tabPricing.Controls.Add(Me.PriceLevelDQtyBreak4)
        Me.tabPricing.Controls.Add(Me.PriceLevelDQtyBreak3)
        Me.tabPricing.Controls.Add(Me.PriceLevelDQtyBreak2)
        Me.tabPricing.Controls.Add(Me.PriceLevelDQtyBreak1)
        Me.tabPricing.Controls.Add(Me.PriceLevelCQtyBreak5)
        Me.tabPricing.Controls.Add(Me.PriceLevelCQtyBreak4)
        Me.tabPricing.Controls.Add(Me.PriceLevelCQtyBreak3)
        Me.tabPricing.Controls.Add(Me.PriceLevelCQtyBreak2)
        Me.tabPricing.Controls.Add(Me.PriceLevelCQtyBreak1)
        Me.tabPricing.Controls.Add(Me.PriceLevelBQtyBreak5)
        Me.tabPricing.Controls.Add(Me.PriceLevelBQtyBreak4)
        Me.tabPricing.Controls.Add(Me.PriceLevelBQtyBreak3)
        Me.tabPricing.Controls.Add(Me.PriceLevelBQtyBreak2)
        Me.tabPricing.Controls.Add(Me.PriceLevelBQtyBreak1)
        Me.tabPricing.Controls.Add(Me.PriceLevelAQtyBreak5)
        Me.tabPricing.Controls.Add(Me.PriceLevelAQtyBreak4)
        Me.tabPricing.Controls.Add(Me.PriceLevelAQtyBreak3)
        Me.tabPricing.Controls.Add(Me.PriceLevelAQtyBreak2)
        Me.tabPricing.Controls.Add(Me.PriceLevelAQtyBreak1)
        Me.tabPricing.Controls.Add(Me.Label8)
        Me.tabPricing.Controls.Add(Me.QtyLevel4)
        Me.tabPricing.Controls.Add(Me.QtyLevel3)
        Me.tabPricing.Controls.Add(Me.QtyLevel2)
        Me.tabPricing.Controls.Add(Me.QtyLevel1)
        Me.tabPricing.Controls.Add(Me.Label7)
        Me.tabPricing.Controls.Add(Me.Label6)
        Me.tabPricing.Controls.Add(Me.Label5)
        Me.tabPricing.Controls.Add(Me.Label4)
        Me.tabPricing.Controls.Add(Me.Label3)
        Me.tabPricing.Controls.Add(Me.labPriceLevel1)
        Me.tabPricing.Controls.Add(Me.RatesBasedOn)
        Me.tabPricing.Controls.Add(Me.PricingRates)
        Me.tabPricing.Controls.Add(Me.Label2)
        Me.tabPricing.Controls.Add(Me.Label1)
        Me.tabPricing.Location = New System.Drawing.Point(4, 22)
        Me.tabPricing.Name = "tabPricing"
        Me.tabPricing.Padding = New System.Windows.Forms.Padding(3)
        Me.tabPricing.Size = New System.Drawing.Size(625, 447)
        Me.tabPricing.TabIndex = 0
        Me.tabPricing.Text = "Pricing"
        Me.tabPricing.UseVisualStyleBackColor = True
        '
        'grpLicence
        '
        Me.grpLicence.Controls.Add(Me.btnRequestLicence)
        Me.grpLicence.Controls.Add(Me.licence_machine)
        Me.grpLicence.Controls.Add(Me.Label13)
        Me.grpLicence.Controls.Add(Me.licence_expiry_date)
        Me.grpLicence.Controls.Add(Me.licence_status)
        Me.grpLicence.Controls.Add(Me.licence_version)
        Me.grpLicence.Controls.Add(Me.licence_customer_name)
        Me.grpLicence.Controls.Add(Me.Label14)
        Me.grpLicence.Controls.Add(Me.Label15)
        Me.grpLicence.Controls.Add(Me.Label16)
        Me.grpLicence.Controls.Add(Me.Label17)
        Me.grpLicence.Location = New System.Drawing.Point(20, 337)
        Me.grpLicence.Name = "grpLicence"
        Me.grpLicence.Size = New System.Drawing.Size(432, 110)
        Me.grpLicence.TabIndex = 57
        Me.grpLicence.TabStop = False
        Me.grpLicence.Text = "Licence Info:"
        '
        'btnRequestLicence
        '
        Me.btnRequestLicence.Location = New System.Drawing.Point(326, 24)
        Me.btnRequestLicence.Name = "btnRequestLicence"
        Me.btnRequestLicence.Size = New System.Drawing.Size(100, 23)
        Me.btnRequestLicence.TabIndex = 10
        Me.btnRequestLicence.Text = "Request Licence"
        Me.btnRequestLicence.UseVisualStyleBackColor = True
        '
        'licence_machine
        '
        Me.licence_machine.AutoSize = True
        Me.licence_machine.Location = New System.Drawing.Point(108, 93)
        Me.licence_machine.Name = "licence_machine"
        Me.licence_machine.Size = New System.Drawing.Size(57, 13)
        Me.licence_machine.TabIndex = 9
        Me.licence_machine.Text = "<<name>>"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(17, 93)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(51, 13)
        Me.Label13.TabIndex = 8
        Me.Label13.Text = "Machine:"
        '
        'licence_expiry_date
        '
        Me.licence_expiry_date.AutoSize = True
        Me.licence_expiry_date.Location = New System.Drawing.Point(108, 77)
        Me.licence_expiry_date.Name = "licence_expiry_date"
        Me.licence_expiry_date.Size = New System.Drawing.Size(57, 13)
        Me.licence_expiry_date.TabIndex = 7
        Me.licence_expiry_date.Text = "<<name>>"
        '
        'licence_status
        '
        Me.licence_status.AutoSize = True
        Me.licence_status.Location = New System.Drawing.Point(108, 61)
        Me.licence_status.Name = "licence_status"
        Me.licence_status.Size = New System.Drawing.Size(57, 13)
        Me.licence_status.TabIndex = 6
        Me.licence_status.Text = "<<name>>"
        '
        'licence_version
        '
        Me.licence_version.AutoSize = True
        Me.licence_version.Location = New System.Drawing.Point(108, 45)
        Me.licence_version.Name = "licence_version"
        Me.licence_version.Size = New System.Drawing.Size(57, 13)
        Me.licence_version.TabIndex = 5
        Me.licence_version.Text = "<<name>>"
        '
        'licence_customer_name
        '
        Me.licence_customer_name.AutoSize = True
        Me.licence_customer_name.Location = New System.Drawing.Point(108, 29)
        Me.licence_customer_name.Name = "licence_customer_name"
        Me.licence_customer_name.Size = New System.Drawing.Size(57, 13)
        Me.licence_customer_name.TabIndex = 4
        Me.licence_customer_name.Text = "<<name>>"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(17, 61)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(40, 13)
        Me.Label14.TabIndex = 3
        Me.Label14.Text = "Status:"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(17, 77)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(64, 13)
        Me.Label15.TabIndex = 2
        Me.Label15.Text = "Expiry Date:"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(17, 45)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(45, 13)
        Me.Label16.TabIndex = 1
        Me.Label16.Text = "Version:"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(17, 29)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(85, 13)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "Customer Name:"
        '
        'btnSaveOverride
        '
        Me.btnSaveOverride.Location = New System.Drawing.Point(558, 387)
        Me.btnSaveOverride.Name = "btnSaveOverride"
        Me.btnSaveOverride.Size = New System.Drawing.Size(61, 54)
        Me.btnSaveOverride.TabIndex = 56
        Me.btnSaveOverride.Text = "Save &Override"
        Me.btnSaveOverride.UseVisualStyleBackColor = True
        '
        'btnLoad
        '
        Me.btnLoad.Location = New System.Drawing.Point(214, 6)
        Me.btnLoad.Name = "btnLoad"
        Me.btnLoad.Size = New System.Drawing.Size(47, 21)
        Me.btnLoad.TabIndex = 55
        Me.btnLoad.Text = ">"
        Me.btnLoad.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(267, 9)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(37, 13)
        Me.Label12.TabIndex = 54
        Me.Label12.Text = "Value:"
        '
        'matrix_custom_list
        '
        Me.matrix_custom_list.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.matrix_custom_list.FormattingEnabled = True
        Me.matrix_custom_list.Items.AddRange(New Object() {"*None", "1", "2", "3"})
        Me.matrix_custom_list.Location = New System.Drawing.Point(148, 6)
        Me.matrix_custom_list.Name = "matrix_custom_list"
        Me.matrix_custom_list.Size = New System.Drawing.Size(60, 21)
        Me.matrix_custom_list.TabIndex = 53
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(17, 9)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(64, 13)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Custom List:"
        '
        'matrix_custom_value
        '
        Me.matrix_custom_value.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.matrix_custom_value.FormattingEnabled = True
        Me.matrix_custom_value.Items.AddRange(New Object() {"(please load a custom list)"})
        Me.matrix_custom_value.Location = New System.Drawing.Point(319, 6)
        Me.matrix_custom_value.Name = "matrix_custom_value"
        Me.matrix_custom_value.Size = New System.Drawing.Size(273, 21)
        Me.matrix_custom_value.TabIndex = 1
        '
        'excluded_items
        '
        Me.excluded_items.Location = New System.Drawing.Point(148, 102)
        Me.excluded_items.Name = "excluded_items"
        Me.excluded_items.Size = New System.Drawing.Size(444, 20)
        Me.excluded_items.TabIndex = 11
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(18, 105)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(82, 13)
        Me.Label10.TabIndex = 10
        Me.Label10.Text = "Excluded Items:"
        '
        'labcents
        '
        Me.labcents.AutoSize = True
        Me.labcents.Location = New System.Drawing.Point(480, 81)
        Me.labcents.Name = "labcents"
        Me.labcents.Size = New System.Drawing.Size(33, 13)
        Me.labcents.TabIndex = 9
        Me.labcents.Text = "cents"
        '
        'rounding_cents
        '
        Me.rounding_cents.Location = New System.Drawing.Point(413, 78)
        Me.rounding_cents.Name = "rounding_cents"
        Me.rounding_cents.Size = New System.Drawing.Size(61, 20)
        Me.rounding_cents.TabIndex = 8
        '
        'rounding
        '
        Me.rounding.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.rounding.FormattingEnabled = True
        Me.rounding.Location = New System.Drawing.Point(148, 78)
        Me.rounding.Name = "rounding"
        Me.rounding.Size = New System.Drawing.Size(250, 21)
        Me.rounding.TabIndex = 7
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(17, 81)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(88, 13)
        Me.Label9.TabIndex = 6
        Me.Label9.Text = "Pricing should be"
        '
        'PriceLevelFQtyBreak5
        '
        Me.PriceLevelFQtyBreak5.Location = New System.Drawing.Point(511, 314)
        Me.PriceLevelFQtyBreak5.MaxLength = 10
        Me.PriceLevelFQtyBreak5.Name = "PriceLevelFQtyBreak5"
        Me.PriceLevelFQtyBreak5.Size = New System.Drawing.Size(81, 20)
        Me.PriceLevelFQtyBreak5.TabIndex = 52
        Me.PriceLevelFQtyBreak5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PriceLevelFQtyBreak4
        '
        Me.PriceLevelFQtyBreak4.Location = New System.Drawing.Point(415, 314)
        Me.PriceLevelFQtyBreak4.MaxLength = 10
        Me.PriceLevelFQtyBreak4.Name = "PriceLevelFQtyBreak4"
        Me.PriceLevelFQtyBreak4.Size = New System.Drawing.Size(81, 20)
        Me.PriceLevelFQtyBreak4.TabIndex = 51
        Me.PriceLevelFQtyBreak4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PriceLevelFQtyBreak3
        '
        Me.PriceLevelFQtyBreak3.Location = New System.Drawing.Point(319, 314)
        Me.PriceLevelFQtyBreak3.MaxLength = 10
        Me.PriceLevelFQtyBreak3.Name = "PriceLevelFQtyBreak3"
        Me.PriceLevelFQtyBreak3.Size = New System.Drawing.Size(81, 20)
        Me.PriceLevelFQtyBreak3.TabIndex = 50
        Me.PriceLevelFQtyBreak3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PriceLevelFQtyBreak2
        '
        Me.PriceLevelFQtyBreak2.Location = New System.Drawing.Point(223, 314)
        Me.PriceLevelFQtyBreak2.MaxLength = 10
        Me.PriceLevelFQtyBreak2.Name = "PriceLevelFQtyBreak2"
        Me.PriceLevelFQtyBreak2.Size = New System.Drawing.Size(81, 20)
        Me.PriceLevelFQtyBreak2.TabIndex = 49
        Me.PriceLevelFQtyBreak2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PriceLevelFQtyBreak1
        '
        Me.PriceLevelFQtyBreak1.Location = New System.Drawing.Point(127, 314)
        Me.PriceLevelFQtyBreak1.MaxLength = 10
        Me.PriceLevelFQtyBreak1.Name = "PriceLevelFQtyBreak1"
        Me.PriceLevelFQtyBreak1.Size = New System.Drawing.Size(81, 20)
        Me.PriceLevelFQtyBreak1.TabIndex = 48
        Me.PriceLevelFQtyBreak1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PriceLevelEQtyBreak5
        '
        Me.PriceLevelEQtyBreak5.Location = New System.Drawing.Point(511, 281)
        Me.PriceLevelEQtyBreak5.MaxLength = 10
        Me.PriceLevelEQtyBreak5.Name = "PriceLevelEQtyBreak5"
        Me.PriceLevelEQtyBreak5.Size = New System.Drawing.Size(81, 20)
        Me.PriceLevelEQtyBreak5.TabIndex = 46
        Me.PriceLevelEQtyBreak5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PriceLevelEQtyBreak4
        '
        Me.PriceLevelEQtyBreak4.Location = New System.Drawing.Point(415, 281)
        Me.PriceLevelEQtyBreak4.MaxLength = 10
        Me.PriceLevelEQtyBreak4.Name = "PriceLevelEQtyBreak4"
        Me.PriceLevelEQtyBreak4.Size = New System.Drawing.Size(81, 20)
        Me.PriceLevelEQtyBreak4.TabIndex = 45
        Me.PriceLevelEQtyBreak4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PriceLevelEQtyBreak3
        '
        Me.PriceLevelEQtyBreak3.Location = New System.Drawing.Point(319, 281)
        Me.PriceLevelEQtyBreak3.MaxLength = 10
        Me.PriceLevelEQtyBreak3.Name = "PriceLevelEQtyBreak3"
        Me.PriceLevelEQtyBreak3.Size = New System.Drawing.Size(81, 20)
        Me.PriceLevelEQtyBreak3.TabIndex = 44
        Me.PriceLevelEQtyBreak3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PriceLevelEQtyBreak2
        '
        Me.PriceLevelEQtyBreak2.Location = New System.Drawing.Point(223, 281)
        Me.PriceLevelEQtyBreak2.MaxLength = 10
        Me.PriceLevelEQtyBreak2.Name = "PriceLevelEQtyBreak2"
        Me.PriceLevelEQtyBreak2.Size = New System.Drawing.Size(81, 20)
        Me.PriceLevelEQtyBreak2.TabIndex = 43
        Me.PriceLevelEQtyBreak2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PriceLevelEQtyBreak1
        '
        Me.PriceLevelEQtyBreak1.Location = New System.Drawing.Point(127, 281)
        Me.PriceLevelEQtyBreak1.MaxLength = 10
        Me.PriceLevelEQtyBreak1.Name = "PriceLevelEQtyBreak1"
        Me.PriceLevelEQtyBreak1.Size = New System.Drawing.Size(81, 20)
        Me.PriceLevelEQtyBreak1.TabIndex = 42
        Me.PriceLevelEQtyBreak1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PriceLevelDQtyBreak5
        '
        Me.PriceLevelDQtyBreak5.Location = New System.Drawing.Point(511, 248)
        Me.PriceLevelDQtyBreak5.MaxLength = 10
        Me.PriceLevelDQtyBreak5.Name = "PriceLevelDQtyBreak5"
        Me.PriceLevelDQtyBreak5.Size = New System.Drawing.Size(81, 20)
        Me.PriceLevelDQtyBreak5.TabIndex = 40
        Me.PriceLevelDQtyBreak5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PriceLevelDQtyBreak4
        '
        Me.PriceLevelDQtyBreak4.Location = New System.Drawing.Point(415, 248)
        Me.PriceLevelDQtyBreak4.MaxLength = 10
        Me.PriceLevelDQtyBreak4.Name = "PriceLevelDQtyBreak4"
        Me.PriceLevelDQtyBreak4.Size = New System.Drawing.Size(81, 20)
        Me.PriceLevelDQtyBreak4.TabIndex = 39
        Me.PriceLevelDQtyBreak4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PriceLevelDQtyBreak3
        '
        Me.PriceLevelDQtyBreak3.Location = New System.Drawing.Point(319, 248)
        Me.PriceLevelDQtyBreak3.MaxLength = 10
        Me.PriceLevelDQtyBreak3.Name = "PriceLevelDQtyBreak3"
        Me.PriceLevelDQtyBreak3.Size = New System.Drawing.Size(81, 20)
        Me.PriceLevelDQtyBreak3.TabIndex = 38
        Me.PriceLevelDQtyBreak3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PriceLevelDQtyBreak2
        '
        Me.PriceLevelDQtyBreak2.Location = New System.Drawing.Point(223, 248)
        Me.PriceLevelDQtyBreak2.MaxLength = 10
        Me.PriceLevelDQtyBreak2.Name = "PriceLevelDQtyBreak2"
        Me.PriceLevelDQtyBreak2.Size = New System.Drawing.Size(81, 20)
        Me.PriceLevelDQtyBreak2.TabIndex = 37
        Me.PriceLevelDQtyBreak2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PriceLevelDQtyBreak1
        '
        Me.PriceLevelDQtyBreak1.Location = New System.Drawing.Point(127, 248)
        Me.PriceLevelDQtyBreak1.MaxLength = 10
        Me.PriceLevelDQtyBreak1.Name = "PriceLevelDQtyBreak1"
        Me.PriceLevelDQtyBreak1.Size = New System.Drawing.Size(81, 20)
        Me.PriceLevelDQtyBreak1.TabIndex = 36
        Me.PriceLevelDQtyBreak1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PriceLevelCQtyBreak5
        '
        Me.PriceLevelCQtyBreak5.Location = New System.Drawing.Point(511, 215)
        Me.PriceLevelCQtyBreak5.MaxLength = 10
        Me.PriceLevelCQtyBreak5.Name = "PriceLevelCQtyBreak5"
        Me.PriceLevelCQtyBreak5.Size = New System.Drawing.Size(81, 20)
        Me.PriceLevelCQtyBreak5.TabIndex = 34
        Me.PriceLevelCQtyBreak5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PriceLevelCQtyBreak4
        '
        Me.PriceLevelCQtyBreak4.Location = New System.Drawing.Point(415, 215)
        Me.PriceLevelCQtyBreak4.MaxLength = 10
        Me.PriceLevelCQtyBreak4.Name = "PriceLevelCQtyBreak4"
        Me.PriceLevelCQtyBreak4.Size = New System.Drawing.Size(81, 20)
        Me.PriceLevelCQtyBreak4.TabIndex = 33
        Me.PriceLevelCQtyBreak4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PriceLevelCQtyBreak3
        '
        Me.PriceLevelCQtyBreak3.Location = New System.Drawing.Point(319, 215)
        Me.PriceLevelCQtyBreak3.MaxLength = 10
        Me.PriceLevelCQtyBreak3.Name = "PriceLevelCQtyBreak3"
        Me.PriceLevelCQtyBreak3.Size = New System.Drawing.Size(81, 20)
        Me.PriceLevelCQtyBreak3.TabIndex = 32
        Me.PriceLevelCQtyBreak3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PriceLevelCQtyBreak2
        '
        Me.PriceLevelCQtyBreak2.Location = New System.Drawing.Point(223, 215)
        Me.PriceLevelCQtyBreak2.MaxLength = 10
        Me.PriceLevelCQtyBreak2.Name = "PriceLevelCQtyBreak2"
        Me.PriceLevelCQtyBreak2.Size = New System.Drawing.Size(81, 20)
        Me.PriceLevelCQtyBreak2.TabIndex = 31
        Me.PriceLevelCQtyBreak2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PriceLevelCQtyBreak1
        '
        Me.PriceLevelCQtyBreak1.Location = New System.Drawing.Point(127, 215)
        Me.PriceLevelCQtyBreak1.MaxLength = 10
        Me.PriceLevelCQtyBreak1.Name = "PriceLevelCQtyBreak1"
        Me.PriceLevelCQtyBreak1.Size = New System.Drawing.Size(81, 20)
        Me.PriceLevelCQtyBreak1.TabIndex = 30
        Me.PriceLevelCQtyBreak1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PriceLevelBQtyBreak5
        '
        Me.PriceLevelBQtyBreak5.Location = New System.Drawing.Point(511, 182)
        Me.PriceLevelBQtyBreak5.MaxLength = 10
        Me.PriceLevelBQtyBreak5.Name = "PriceLevelBQtyBreak5"
        Me.PriceLevelBQtyBreak5.Size = New System.Drawing.Size(81, 20)
        Me.PriceLevelBQtyBreak5.TabIndex = 28
        Me.PriceLevelBQtyBreak5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PriceLevelBQtyBreak4
        '
        Me.PriceLevelBQtyBreak4.Location = New System.Drawing.Point(415, 182)
        Me.PriceLevelBQtyBreak4.MaxLength = 10
        Me.PriceLevelBQtyBreak4.Name = "PriceLevelBQtyBreak4"
        Me.PriceLevelBQtyBreak4.Size = New System.Drawing.Size(81, 20)
        Me.PriceLevelBQtyBreak4.TabIndex = 27
        Me.PriceLevelBQtyBreak4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PriceLevelBQtyBreak3
        '
        Me.PriceLevelBQtyBreak3.Location = New System.Drawing.Point(319, 182)
        Me.PriceLevelBQtyBreak3.MaxLength = 10
        Me.PriceLevelBQtyBreak3.Name = "PriceLevelBQtyBreak3"
        Me.PriceLevelBQtyBreak3.Size = New System.Drawing.Size(81, 20)
        Me.PriceLevelBQtyBreak3.TabIndex = 26
        Me.PriceLevelBQtyBreak3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PriceLevelBQtyBreak2
        '
        Me.PriceLevelBQtyBreak2.Location = New System.Drawing.Point(223, 182)
        Me.PriceLevelBQtyBreak2.MaxLength = 10
        Me.PriceLevelBQtyBreak2.Name = "PriceLevelBQtyBreak2"
        Me.PriceLevelBQtyBreak2.Size = New System.Drawing.Size(81, 20)
        Me.PriceLevelBQtyBreak2.TabIndex = 25
        Me.PriceLevelBQtyBreak2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PriceLevelBQtyBreak1
        '
        Me.PriceLevelBQtyBreak1.Location = New System.Drawing.Point(127, 182)
        Me.PriceLevelBQtyBreak1.MaxLength = 10
        Me.PriceLevelBQtyBreak1.Name = "PriceLevelBQtyBreak1"
        Me.PriceLevelBQtyBreak1.Size = New System.Drawing.Size(81, 20)
        Me.PriceLevelBQtyBreak1.TabIndex = 24
        Me.PriceLevelBQtyBreak1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PriceLevelAQtyBreak5
        '
        Me.PriceLevelAQtyBreak5.Location = New System.Drawing.Point(511, 149)
        Me.PriceLevelAQtyBreak5.MaxLength = 10
        Me.PriceLevelAQtyBreak5.Name = "PriceLevelAQtyBreak5"
        Me.PriceLevelAQtyBreak5.Size = New System.Drawing.Size(81, 20)
        Me.PriceLevelAQtyBreak5.TabIndex = 22
        Me.PriceLevelAQtyBreak5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PriceLevelAQtyBreak4
        '
        Me.PriceLevelAQtyBreak4.Location = New System.Drawing.Point(415, 149)
        Me.PriceLevelAQtyBreak4.MaxLength = 10
        Me.PriceLevelAQtyBreak4.Name = "PriceLevelAQtyBreak4"
        Me.PriceLevelAQtyBreak4.Size = New System.Drawing.Size(81, 20)
        Me.PriceLevelAQtyBreak4.TabIndex = 21
        Me.PriceLevelAQtyBreak4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PriceLevelAQtyBreak3
        '
        Me.PriceLevelAQtyBreak3.Location = New System.Drawing.Point(319, 149)
        Me.PriceLevelAQtyBreak3.MaxLength = 10
        Me.PriceLevelAQtyBreak3.Name = "PriceLevelAQtyBreak3"
        Me.PriceLevelAQtyBreak3.Size = New System.Drawing.Size(81, 20)
        Me.PriceLevelAQtyBreak3.TabIndex = 20
        Me.PriceLevelAQtyBreak3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PriceLevelAQtyBreak2
        '
        Me.PriceLevelAQtyBreak2.Location = New System.Drawing.Point(223, 149)
        Me.PriceLevelAQtyBreak2.MaxLength = 10
        Me.PriceLevelAQtyBreak2.Name = "PriceLevelAQtyBreak2"
        Me.PriceLevelAQtyBreak2.Size = New System.Drawing.Size(81, 20)
        Me.PriceLevelAQtyBreak2.TabIndex = 19
        Me.PriceLevelAQtyBreak2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PriceLevelAQtyBreak1
        '
        Me.PriceLevelAQtyBreak1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.PriceLevelAQtyBreak1.Location = New System.Drawing.Point(127, 149)
        Me.PriceLevelAQtyBreak1.MaxLength = 10
        Me.PriceLevelAQtyBreak1.Name = "PriceLevelAQtyBreak1"
        Me.PriceLevelAQtyBreak1.Size = New System.Drawing.Size(81, 20)
        Me.PriceLevelAQtyBreak1.TabIndex = 18
        Me.PriceLevelAQtyBreak1.Text = "0"
        Me.PriceLevelAQtyBreak1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(508, 127)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(84, 13)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "Quantity Level 4"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'QtyLevel4
        '
        Me.QtyLevel4.Location = New System.Drawing.Point(412, 127)
        Me.QtyLevel4.Name = "QtyLevel4"
        Me.QtyLevel4.Size = New System.Drawing.Size(84, 13)
        Me.QtyLevel4.TabIndex = 15
        Me.QtyLevel4.Text = "Quantity Level 3"
        Me.QtyLevel4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'QtyLevel3
        '
        Me.QtyLevel3.Location = New System.Drawing.Point(316, 127)
        Me.QtyLevel3.Name = "QtyLevel3"
        Me.QtyLevel3.Size = New System.Drawing.Size(84, 13)
        Me.QtyLevel3.TabIndex = 14
        Me.QtyLevel3.Text = "Quantity Level 2"
        Me.QtyLevel3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'QtyLevel2
        '
        Me.QtyLevel2.Location = New System.Drawing.Point(220, 127)
        Me.QtyLevel2.Name = "QtyLevel2"
        Me.QtyLevel2.Size = New System.Drawing.Size(84, 13)
        Me.QtyLevel2.TabIndex = 13
        Me.QtyLevel2.Text = "Quantity Level 1"
        Me.QtyLevel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'QtyLevel1
        '
        Me.QtyLevel1.Location = New System.Drawing.Point(124, 127)
        Me.QtyLevel1.Name = "QtyLevel1"
        Me.QtyLevel1.Size = New System.Drawing.Size(84, 13)
        Me.QtyLevel1.TabIndex = 12
        Me.QtyLevel1.Text = "Base"
        Me.QtyLevel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(17, 317)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(69, 13)
        Me.Label7.TabIndex = 47
        Me.Label7.Text = "Price Level F"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(17, 284)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(70, 13)
        Me.Label6.TabIndex = 41
        Me.Label6.Text = "Price Level E"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(17, 251)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(71, 13)
        Me.Label5.TabIndex = 35
        Me.Label5.Text = "Price Level D"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(17, 218)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(70, 13)
        Me.Label4.TabIndex = 29
        Me.Label4.Text = "Price Level C"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(17, 185)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(70, 13)
        Me.Label3.TabIndex = 23
        Me.Label3.Text = "Price Level B"
        '
        'labPriceLevel1
        '
        Me.labPriceLevel1.AutoSize = True
        Me.labPriceLevel1.Location = New System.Drawing.Point(17, 152)
        Me.labPriceLevel1.Name = "labPriceLevel1"
        Me.labPriceLevel1.Size = New System.Drawing.Size(70, 13)
        Me.labPriceLevel1.TabIndex = 17
        Me.labPriceLevel1.Text = "Price Level A"
        '
        'RatesBasedOn
        '
        Me.RatesBasedOn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.RatesBasedOn.FormattingEnabled = True
        Me.RatesBasedOn.Items.AddRange(New Object() {"Base Price", "Retail Price", "Cumulative"})
        Me.RatesBasedOn.Location = New System.Drawing.Point(148, 54)
        Me.RatesBasedOn.Name = "RatesBasedOn"
        Me.RatesBasedOn.Size = New System.Drawing.Size(250, 21)
        Me.RatesBasedOn.TabIndex = 5
        '
        'PricingRates
        '
        Me.PricingRates.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PricingRates.FormattingEnabled = True
        Me.PricingRates.Items.AddRange(New Object() {"Percentages", "Amounts"})
        Me.PricingRates.Location = New System.Drawing.Point(148, 30)
        Me.PricingRates.Name = "PricingRates"
        Me.PricingRates.Size = New System.Drawing.Size(250, 21)
        Me.PricingRates.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(15, 57)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Pricing Rates based on:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(17, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(91, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Pricing Rates are:"
        '
        'tabMYOBPricing
        '
        Me.tabMYOBPricing.Controls.Add(Me.tabPricing)
        Me.tabMYOBPricing.Location = New System.Drawing.Point(56, 32)
        Me.tabMYOBPricing.Name = "tabMYOBPricing"
        Me.tabMYOBPricing.SelectedIndex = 0
        Me.tabMYOBPricing.Size = New System.Drawing.Size(633, 473)
        Me.tabMYOBPricing.TabIndex = 0
        '
        'dgvOverride
        '
        Me.dgvOverride.AllowUserToAddRows = False
        Me.dgvOverride.AllowUserToDeleteRows = False
        Me.dgvOverride.AllowUserToResizeColumns = False
        Me.dgvOverride.AllowUserToResizeRows = False
        Me.dgvOverride.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvOverride.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.base, Me.qty1, Me.qty2, Me.qty3, Me.qty4})
        Me.dgvOverride.Location = New System.Drawing.Point(15, 127)
        Me.dgvOverride.MultiSelect = False
        Me.dgvOverride.Name = "dgvOverride"
        Me.dgvOverride.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgvOverride.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.dgvOverride.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgvOverride.Size = New System.Drawing.Size(604, 207)
        Me.dgvOverride.TabIndex = 58
        '
        'base
        '
        Me.base.HeaderText = "Base"
        Me.base.Name = "base"
        Me.base.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.base.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'qty1
        '
        Me.qty1.HeaderText = "Quantity Level 1"
        Me.qty1.Name = "qty1"
        Me.qty1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.qty1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'qty2
        '
        Me.qty2.HeaderText = "Quantity Level 2"
        Me.qty2.Name = "qty2"
        Me.qty2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.qty2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'qty3
        '
        Me.qty3.HeaderText = "Quantity Level 3"
        Me.qty3.Name = "qty3"
        Me.qty3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.qty3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'qty4
        '
        Me.qty4.HeaderText = "Quantity Level 4"
        Me.qty4.Name = "qty4"
        Me.qty4.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.qty4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'frmOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(731, 533)
        Me.Controls.Add(Me.tabMYOBPricing)
        Me.Name = "frmOptions"
        Me.Text = "frmOptions"
        Me.tabPricing.ResumeLayout(False)
        Me.tabPricing.PerformLayout()
        Me.grpLicence.ResumeLayout(False)
        Me.grpLicence.PerformLayout()
        Me.tabMYOBPricing.ResumeLayout(False)
        CType(Me.dgvOverride, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tabPricing As System.Windows.Forms.TabPage
    Friend WithEvents RatesBasedOn As System.Windows.Forms.ComboBox
    Friend WithEvents PricingRates As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tabMYOBPricing As System.Windows.Forms.TabControl
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents labPriceLevel1 As System.Windows.Forms.Label
    Friend WithEvents QtyLevel4 As System.Windows.Forms.Label
    Friend WithEvents QtyLevel3 As System.Windows.Forms.Label
    Friend WithEvents QtyLevel2 As System.Windows.Forms.Label
    Friend WithEvents QtyLevel1 As System.Windows.Forms.Label
    Friend WithEvents PriceLevelFQtyBreak5 As System.Windows.Forms.TextBox
    Friend WithEvents PriceLevelFQtyBreak4 As System.Windows.Forms.TextBox
    Friend WithEvents PriceLevelFQtyBreak3 As System.Windows.Forms.TextBox
    Friend WithEvents PriceLevelFQtyBreak2 As System.Windows.Forms.TextBox
    Friend WithEvents PriceLevelFQtyBreak1 As System.Windows.Forms.TextBox
    Friend WithEvents PriceLevelEQtyBreak5 As System.Windows.Forms.TextBox
    Friend WithEvents PriceLevelEQtyBreak4 As System.Windows.Forms.TextBox
    Friend WithEvents PriceLevelEQtyBreak3 As System.Windows.Forms.TextBox
    Friend WithEvents PriceLevelEQtyBreak2 As System.Windows.Forms.TextBox
    Friend WithEvents PriceLevelEQtyBreak1 As System.Windows.Forms.TextBox
    Friend WithEvents PriceLevelDQtyBreak5 As System.Windows.Forms.TextBox
    Friend WithEvents PriceLevelDQtyBreak4 As System.Windows.Forms.TextBox
    Friend WithEvents PriceLevelDQtyBreak3 As System.Windows.Forms.TextBox
    Friend WithEvents PriceLevelDQtyBreak2 As System.Windows.Forms.TextBox
    Friend WithEvents PriceLevelDQtyBreak1 As System.Windows.Forms.TextBox
    Friend WithEvents PriceLevelCQtyBreak5 As System.Windows.Forms.TextBox
    Friend WithEvents PriceLevelCQtyBreak4 As System.Windows.Forms.TextBox
    Friend WithEvents PriceLevelCQtyBreak3 As System.Windows.Forms.TextBox
    Friend WithEvents PriceLevelCQtyBreak2 As System.Windows.Forms.TextBox
    Friend WithEvents PriceLevelCQtyBreak1 As System.Windows.Forms.TextBox
    Friend WithEvents PriceLevelBQtyBreak5 As System.Windows.Forms.TextBox
    Friend WithEvents PriceLevelBQtyBreak4 As System.Windows.Forms.TextBox
    Friend WithEvents PriceLevelBQtyBreak3 As System.Windows.Forms.TextBox
    Friend WithEvents PriceLevelBQtyBreak2 As System.Windows.Forms.TextBox
    Friend WithEvents PriceLevelBQtyBreak1 As System.Windows.Forms.TextBox
    Friend WithEvents PriceLevelAQtyBreak5 As System.Windows.Forms.TextBox
    Friend WithEvents PriceLevelAQtyBreak4 As System.Windows.Forms.TextBox
    Friend WithEvents PriceLevelAQtyBreak3 As System.Windows.Forms.TextBox
    Friend WithEvents PriceLevelAQtyBreak2 As System.Windows.Forms.TextBox
    Friend WithEvents PriceLevelAQtyBreak1 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents labcents As System.Windows.Forms.Label
    Friend WithEvents rounding_cents As System.Windows.Forms.TextBox
    Friend WithEvents rounding As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents excluded_items As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents matrix_custom_list As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents matrix_custom_value As System.Windows.Forms.ComboBox
    Friend WithEvents btnLoad As System.Windows.Forms.Button
    Friend WithEvents btnSaveOverride As System.Windows.Forms.Button
    Friend WithEvents grpLicence As System.Windows.Forms.GroupBox
    Friend WithEvents btnRequestLicence As System.Windows.Forms.Button
    Friend WithEvents licence_machine As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents licence_expiry_date As System.Windows.Forms.Label
    Friend WithEvents licence_status As System.Windows.Forms.Label
    Friend WithEvents licence_version As System.Windows.Forms.Label
    Friend WithEvents licence_customer_name As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents dgvOverride As System.Windows.Forms.DataGridView
    Friend WithEvents base As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents qty1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents qty2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents qty3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents qty4 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
