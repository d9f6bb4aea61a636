Imports MicroFour.StrataFrame.UI.Windows.Forms


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits StandardForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Dim BusinessObjectTranslationItem1 As MicroFour.StrataFrame.UI.Windows.Forms.BusinessObjectTranslationItem = New MicroFour.StrataFrame.UI.Windows.Forms.BusinessObjectTranslationItem()
        Me.ThemedToolStrip1 = New MicroFour.StrataFrame.UI.Windows.Forms.ThemedToolStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.CustpkDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CustCompanyDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CustPrefixDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CustFirstNameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CustMiddleNameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CustLastNameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CustSuffixDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CustAddress1DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CustAddress2DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CustCityDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CustStateDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CustPostalDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CustCountryDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CustEmailDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CustPhoneDayDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CustPhoneDayTypeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CustPhoneNightDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CustPhoneNightTypeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CustCreatedDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CustVersionDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BBS1 = New MicroFour.StrataFrame.Business.BusinessBindingSource(Me.components)
        Me.CustomersBO1 = New Childformtest.CustomersBO(Me.components)
        Me.ChildFormDialog1 = New MicroFour.StrataFrame.UI.Windows.Forms.ChildFormDialog(Me.components)
        Me.ThemedToolStrip1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ThemedToolStrip1
        '
        Me.ThemedToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripButton2})
        Me.ThemedToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ThemedToolStrip1.Name = "ThemedToolStrip1"
        Me.ThemedToolStrip1.Size = New System.Drawing.Size(816, 25)
        Me.ThemedToolStrip1.TabIndex = 0
        Me.ThemedToolStrip1.Text = "ThemedToolStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(30, 22)
        Me.ToolStripButton1.Text = "Add"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(29, 22)
        Me.ToolStripButton2.Text = "Exit"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AutoGenerateColumns = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CustpkDataGridViewTextBoxColumn, Me.CustCompanyDataGridViewTextBoxColumn, Me.CustPrefixDataGridViewTextBoxColumn, Me.CustFirstNameDataGridViewTextBoxColumn, Me.CustMiddleNameDataGridViewTextBoxColumn, Me.CustLastNameDataGridViewTextBoxColumn, Me.CustSuffixDataGridViewTextBoxColumn, Me.CustAddress1DataGridViewTextBoxColumn, Me.CustAddress2DataGridViewTextBoxColumn, Me.CustCityDataGridViewTextBoxColumn, Me.CustStateDataGridViewTextBoxColumn, Me.CustPostalDataGridViewTextBoxColumn, Me.CustCountryDataGridViewTextBoxColumn, Me.CustEmailDataGridViewTextBoxColumn, Me.CustPhoneDayDataGridViewTextBoxColumn, Me.CustPhoneDayTypeDataGridViewTextBoxColumn, Me.CustPhoneNightDataGridViewTextBoxColumn, Me.CustPhoneNightTypeDataGridViewTextBoxColumn, Me.CustCreatedDataGridViewTextBoxColumn, Me.CustVersionDataGridViewTextBoxColumn})
        Me.DataGridView1.DataSource = Me.BBS1
        Me.DataGridView1.Location = New System.Drawing.Point(12, 45)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersWidth = 11
        Me.DataGridView1.Size = New System.Drawing.Size(792, 280)
        Me.DataGridView1.TabIndex = 1
        '
        'CustpkDataGridViewTextBoxColumn
        '
        Me.CustpkDataGridViewTextBoxColumn.DataPropertyName = "cust_pk"
        Me.CustpkDataGridViewTextBoxColumn.HeaderText = "cust_pk"
        Me.CustpkDataGridViewTextBoxColumn.Name = "CustpkDataGridViewTextBoxColumn"
        '
        'CustCompanyDataGridViewTextBoxColumn
        '
        Me.CustCompanyDataGridViewTextBoxColumn.DataPropertyName = "cust_Company"
        Me.CustCompanyDataGridViewTextBoxColumn.HeaderText = "cust_Company"
        Me.CustCompanyDataGridViewTextBoxColumn.Name = "CustCompanyDataGridViewTextBoxColumn"
        '
        'CustPrefixDataGridViewTextBoxColumn
        '
        Me.CustPrefixDataGridViewTextBoxColumn.DataPropertyName = "cust_Prefix"
        Me.CustPrefixDataGridViewTextBoxColumn.HeaderText = "cust_Prefix"
        Me.CustPrefixDataGridViewTextBoxColumn.Name = "CustPrefixDataGridViewTextBoxColumn"
        '
        'CustFirstNameDataGridViewTextBoxColumn
        '
        Me.CustFirstNameDataGridViewTextBoxColumn.DataPropertyName = "cust_FirstName"
        Me.CustFirstNameDataGridViewTextBoxColumn.HeaderText = "cust_FirstName"
        Me.CustFirstNameDataGridViewTextBoxColumn.Name = "CustFirstNameDataGridViewTextBoxColumn"
        '
        'CustMiddleNameDataGridViewTextBoxColumn
        '
        Me.CustMiddleNameDataGridViewTextBoxColumn.DataPropertyName = "cust_MiddleName"
        Me.CustMiddleNameDataGridViewTextBoxColumn.HeaderText = "cust_MiddleName"
        Me.CustMiddleNameDataGridViewTextBoxColumn.Name = "CustMiddleNameDataGridViewTextBoxColumn"
        '
        'CustLastNameDataGridViewTextBoxColumn
        '
        Me.CustLastNameDataGridViewTextBoxColumn.DataPropertyName = "cust_LastName"
        Me.CustLastNameDataGridViewTextBoxColumn.HeaderText = "cust_LastName"
        Me.CustLastNameDataGridViewTextBoxColumn.Name = "CustLastNameDataGridViewTextBoxColumn"
        '
        'CustSuffixDataGridViewTextBoxColumn
        '
        Me.CustSuffixDataGridViewTextBoxColumn.DataPropertyName = "cust_Suffix"
        Me.CustSuffixDataGridViewTextBoxColumn.HeaderText = "cust_Suffix"
        Me.CustSuffixDataGridViewTextBoxColumn.Name = "CustSuffixDataGridViewTextBoxColumn"
        '
        'CustAddress1DataGridViewTextBoxColumn
        '
        Me.CustAddress1DataGridViewTextBoxColumn.DataPropertyName = "cust_Address1"
        Me.CustAddress1DataGridViewTextBoxColumn.HeaderText = "cust_Address1"
        Me.CustAddress1DataGridViewTextBoxColumn.Name = "CustAddress1DataGridViewTextBoxColumn"
        '
        'CustAddress2DataGridViewTextBoxColumn
        '
        Me.CustAddress2DataGridViewTextBoxColumn.DataPropertyName = "cust_Address2"
        Me.CustAddress2DataGridViewTextBoxColumn.HeaderText = "cust_Address2"
        Me.CustAddress2DataGridViewTextBoxColumn.Name = "CustAddress2DataGridViewTextBoxColumn"
        '
        'CustCityDataGridViewTextBoxColumn
        '
        Me.CustCityDataGridViewTextBoxColumn.DataPropertyName = "cust_City"
        Me.CustCityDataGridViewTextBoxColumn.HeaderText = "cust_City"
        Me.CustCityDataGridViewTextBoxColumn.Name = "CustCityDataGridViewTextBoxColumn"
        '
        'CustStateDataGridViewTextBoxColumn
        '
        Me.CustStateDataGridViewTextBoxColumn.DataPropertyName = "cust_State"
        Me.CustStateDataGridViewTextBoxColumn.HeaderText = "cust_State"
        Me.CustStateDataGridViewTextBoxColumn.Name = "CustStateDataGridViewTextBoxColumn"
        '
        'CustPostalDataGridViewTextBoxColumn
        '
        Me.CustPostalDataGridViewTextBoxColumn.DataPropertyName = "cust_Postal"
        Me.CustPostalDataGridViewTextBoxColumn.HeaderText = "cust_Postal"
        Me.CustPostalDataGridViewTextBoxColumn.Name = "CustPostalDataGridViewTextBoxColumn"
        '
        'CustCountryDataGridViewTextBoxColumn
        '
        Me.CustCountryDataGridViewTextBoxColumn.DataPropertyName = "cust_Country"
        Me.CustCountryDataGridViewTextBoxColumn.HeaderText = "cust_Country"
        Me.CustCountryDataGridViewTextBoxColumn.Name = "CustCountryDataGridViewTextBoxColumn"
        '
        'CustEmailDataGridViewTextBoxColumn
        '
        Me.CustEmailDataGridViewTextBoxColumn.DataPropertyName = "cust_Email"
        Me.CustEmailDataGridViewTextBoxColumn.HeaderText = "cust_Email"
        Me.CustEmailDataGridViewTextBoxColumn.Name = "CustEmailDataGridViewTextBoxColumn"
        '
        'CustPhoneDayDataGridViewTextBoxColumn
        '
        Me.CustPhoneDayDataGridViewTextBoxColumn.DataPropertyName = "cust_PhoneDay"
        Me.CustPhoneDayDataGridViewTextBoxColumn.HeaderText = "cust_PhoneDay"
        Me.CustPhoneDayDataGridViewTextBoxColumn.Name = "CustPhoneDayDataGridViewTextBoxColumn"
        '
        'CustPhoneDayTypeDataGridViewTextBoxColumn
        '
        Me.CustPhoneDayTypeDataGridViewTextBoxColumn.DataPropertyName = "cust_PhoneDayType"
        Me.CustPhoneDayTypeDataGridViewTextBoxColumn.HeaderText = "cust_PhoneDayType"
        Me.CustPhoneDayTypeDataGridViewTextBoxColumn.Name = "CustPhoneDayTypeDataGridViewTextBoxColumn"
        '
        'CustPhoneNightDataGridViewTextBoxColumn
        '
        Me.CustPhoneNightDataGridViewTextBoxColumn.DataPropertyName = "cust_PhoneNight"
        Me.CustPhoneNightDataGridViewTextBoxColumn.HeaderText = "cust_PhoneNight"
        Me.CustPhoneNightDataGridViewTextBoxColumn.Name = "CustPhoneNightDataGridViewTextBoxColumn"
        '
        'CustPhoneNightTypeDataGridViewTextBoxColumn
        '
        Me.CustPhoneNightTypeDataGridViewTextBoxColumn.DataPropertyName = "cust_PhoneNightType"
        Me.CustPhoneNightTypeDataGridViewTextBoxColumn.HeaderText = "cust_PhoneNightType"
        Me.CustPhoneNightTypeDataGridViewTextBoxColumn.Name = "CustPhoneNightTypeDataGridViewTextBoxColumn"
        '
        'CustCreatedDataGridViewTextBoxColumn
        '
        Me.CustCreatedDataGridViewTextBoxColumn.DataPropertyName = "cust_Created"
        Me.CustCreatedDataGridViewTextBoxColumn.HeaderText = "cust_Created"
        Me.CustCreatedDataGridViewTextBoxColumn.Name = "CustCreatedDataGridViewTextBoxColumn"
        '
        'CustVersionDataGridViewTextBoxColumn
        '
        Me.CustVersionDataGridViewTextBoxColumn.DataPropertyName = "cust_Version"
        Me.CustVersionDataGridViewTextBoxColumn.HeaderText = "cust_Version"
        Me.CustVersionDataGridViewTextBoxColumn.Name = "CustVersionDataGridViewTextBoxColumn"
        '
        'BBS1
        '
        Me.BBS1.BusinessObject = Me.CustomersBO1
        Me.BBS1.ParentForm = Me
        '
        'CustomersBO1
        '
        Me.CustomersBO1.CheckCurrentRowBeforeNavigate = False
        Me.CustomersBO1.ParentContainer = Me
        Me.CustomersBO1.SynchronizingObject = Me
        '
        'ChildFormDialog1
        '
        BusinessObjectTranslationItem1.DestinationBusinessObject = "Form2._CustomersBO1"
        BusinessObjectTranslationItem1.SourceBusinessObject = "Form1._CustomersBO1"
        Me.ChildFormDialog1.BusinessObjectTranslations.AddRange(New MicroFour.StrataFrame.UI.Windows.Forms.BusinessObjectTranslationItem() {BusinessObjectTranslationItem1})
        Me.ChildFormDialog1.ChildForm = "Childformtest.Form2"
        Me.ChildFormDialog1.ParentForm = Me
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(816, 337)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.ThemedToolStrip1)
        Me.Name = "Form1"
        Me.PrimaryBusinessObject = Me.CustomersBO1
        Me.Text = "Main-Form"
        Me.ThemedToolStrip1.ResumeLayout(False)
        Me.ThemedToolStrip1.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ThemedToolStrip1 As MicroFour.StrataFrame.UI.Windows.Forms.ThemedToolStrip
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents ChildFormDialog1 As MicroFour.StrataFrame.UI.Windows.Forms.ChildFormDialog
    Friend WithEvents BBS1 As MicroFour.StrataFrame.Business.BusinessBindingSource
    Friend WithEvents CustomersBO1 As Childformtest.CustomersBO
    Friend WithEvents CustpkDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CustCompanyDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CustPrefixDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CustFirstNameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CustMiddleNameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CustLastNameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CustSuffixDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CustAddress1DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CustAddress2DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CustCityDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CustStateDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CustPostalDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CustCountryDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CustEmailDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CustPhoneDayDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CustPhoneDayTypeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CustPhoneNightDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CustPhoneNightTypeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CustCreatedDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CustVersionDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton

End Class
