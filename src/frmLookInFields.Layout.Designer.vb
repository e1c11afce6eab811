Partial Class frmLookInFields
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLookInFields))
        Me.C1DockingTab1 = New C1.Win.C1Command.C1DockingTab()
        Me.C1DockingTabPage1 = New C1.Win.C1Command.C1DockingTabPage()
        Me.chkLastName = New System.Windows.Forms.CheckBox()
        Me.chkDepartment = New System.Windows.Forms.CheckBox()
        Me.chkJobTitle = New System.Windows.Forms.CheckBox()
        Me.chkSubject = New System.Windows.Forms.CheckBox()
        Me.chkMiddleName = New System.Windows.Forms.CheckBox()
        Me.chkFirstName = New System.Windows.Forms.CheckBox()
        Me.chkWebPageAddress = New System.Windows.Forms.CheckBox()
        Me.chkTTYPhone = New System.Windows.Forms.CheckBox()
        Me.chkRadioPhone = New System.Windows.Forms.CheckBox()
        Me.chkPrimaryPhone = New System.Windows.Forms.CheckBox()
        Me.chkPager = New System.Windows.Forms.CheckBox()
        Me.chkOtherPhone = New System.Windows.Forms.CheckBox()
        Me.chkOtherFax = New System.Windows.Forms.CheckBox()
        Me.chkOtherCountry = New System.Windows.Forms.CheckBox()
        Me.chkOtherZip = New System.Windows.Forms.CheckBox()
        Me.chkOtherState = New System.Windows.Forms.CheckBox()
        Me.chkOtherCity = New System.Windows.Forms.CheckBox()
        Me.chkOtherStreetAddress = New System.Windows.Forms.CheckBox()
        Me.chkOfficeLocation = New System.Windows.Forms.CheckBox()
        Me.chkMobilePhone = New System.Windows.Forms.CheckBox()
        Me.chkHomePhone2 = New System.Windows.Forms.CheckBox()
        Me.chkHomePhone = New System.Windows.Forms.CheckBox()
        Me.chkHomeFax = New System.Windows.Forms.CheckBox()
        Me.chkHomeCountry = New System.Windows.Forms.CheckBox()
        Me.chkHomeZip = New System.Windows.Forms.CheckBox()
        Me.chkHomeState = New System.Windows.Forms.CheckBox()
        Me.chkHomeCity = New System.Windows.Forms.CheckBox()
        Me.chkHomeStreetAddress = New System.Windows.Forms.CheckBox()
        Me.chkFileAs = New System.Windows.Forms.CheckBox()
        Me.chkEmail3DisplayAs = New System.Windows.Forms.CheckBox()
        Me.chkEmail2DisplayAs = New System.Windows.Forms.CheckBox()
        Me.chkEmailDisplayAs = New System.Windows.Forms.CheckBox()
        Me.chkEmail3Address = New System.Windows.Forms.CheckBox()
        Me.chkEmail2Address = New System.Windows.Forms.CheckBox()
        Me.chkEmailAddress = New System.Windows.Forms.CheckBox()
        Me.frameSpecialInstructions = New System.Windows.Forms.GroupBox()
        Me.cboSpecialInstructions = New System.Windows.Forms.ComboBox()
        Me.lblSpecialInstructions = New C1.Win.C1SuperTooltip.C1SuperLabel()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.cmdContactEmailAddresses = New C1.Win.C1Input.C1Button()
        Me.cmdContactZipPostalCodes = New C1.Win.C1Input.C1Button()
        Me.cmdContactPhoneNumbers = New C1.Win.C1Input.C1Button()
        Me.cmdContactClearAllFields = New C1.Win.C1Input.C1Button()
        Me.cmdContactSelectAllFields = New C1.Win.C1Input.C1Button()
        Me.Label1 = New C1.Win.C1SuperTooltip.C1SuperLabel()
        Me.chkCompanyName = New System.Windows.Forms.CheckBox()
        Me.chkCompanyMainPhone = New System.Windows.Forms.CheckBox()
        Me.chkCarPhone = New System.Windows.Forms.CheckBox()
        Me.chkCallbackPhone = New System.Windows.Forms.CheckBox()
        Me.chkBusinessHomePage = New System.Windows.Forms.CheckBox()
        Me.chkBusinessFax = New System.Windows.Forms.CheckBox()
        Me.chkBusinessPhone2 = New System.Windows.Forms.CheckBox()
        Me.chkBusinessPhone = New System.Windows.Forms.CheckBox()
        Me.chkBody = New System.Windows.Forms.CheckBox()
        Me.chkBusinessCountry = New System.Windows.Forms.CheckBox()
        Me.chkBusinessZip = New System.Windows.Forms.CheckBox()
        Me.chkBusinessState = New System.Windows.Forms.CheckBox()
        Me.chkBusinessCity = New System.Windows.Forms.CheckBox()
        Me.chkBusinessStreetAddress = New System.Windows.Forms.CheckBox()
        Me.chkAssistantsPhone = New System.Windows.Forms.CheckBox()
        Me.chkAccountName = New System.Windows.Forms.CheckBox()
        Me.C1DockingTabPage2 = New C1.Win.C1Command.C1DockingTabPage()
        Me.chkAppointmentBody = New System.Windows.Forms.CheckBox()
        Me.chkAppointmentEnd = New System.Windows.Forms.CheckBox()
        Me.chkAppointmentStart = New System.Windows.Forms.CheckBox()
        Me.chkAppointmentLocation = New System.Windows.Forms.CheckBox()
        Me.chkAppointmentSubject = New System.Windows.Forms.CheckBox()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.cmdAppointmentClearAllFields = New C1.Win.C1Input.C1Button()
        Me.cmdAppointmentSelectAllFields = New C1.Win.C1Input.C1Button()
        Me.Label2 = New C1.Win.C1SuperTooltip.C1SuperLabel()
        Me.C1DockingTabPage3 = New C1.Win.C1Command.C1DockingTabPage()
        Me.Frame3 = New System.Windows.Forms.GroupBox()
        Me.cmdTaskClearAllFields = New C1.Win.C1Input.C1Button()
        Me.cmdTaskSelectAllFields = New C1.Win.C1Input.C1Button()
        Me.Label3 = New C1.Win.C1SuperTooltip.C1SuperLabel()
        Me.chkTaskTotalWork = New System.Windows.Forms.CheckBox()
        Me.chkTaskSubject = New System.Windows.Forms.CheckBox()
        Me.chkTaskStartDate = New System.Windows.Forms.CheckBox()
        Me.chkTaskMileage = New System.Windows.Forms.CheckBox()
        Me.chkTaskDueDate = New System.Windows.Forms.CheckBox()
        Me.chkTaskDateCompleted = New System.Windows.Forms.CheckBox()
        Me.chkTaskCompanies = New System.Windows.Forms.CheckBox()
        Me.chkTaskBillingInformation = New System.Windows.Forms.CheckBox()
        Me.chkTaskBody = New System.Windows.Forms.CheckBox()
        Me.chkTaskActualWork = New System.Windows.Forms.CheckBox()
        Me.CheckBox28 = New System.Windows.Forms.CheckBox()
        Me.CheckBox29 = New System.Windows.Forms.CheckBox()
        Me.CheckBox30 = New System.Windows.Forms.CheckBox()
        Me.CheckBox31 = New System.Windows.Forms.CheckBox()
        Me.CheckBox32 = New System.Windows.Forms.CheckBox()
        Me.CheckBox33 = New System.Windows.Forms.CheckBox()
        Me.CheckBox34 = New System.Windows.Forms.CheckBox()
        Me.CheckBox35 = New System.Windows.Forms.CheckBox()
        Me.CheckBox36 = New System.Windows.Forms.CheckBox()
        Me.CheckBox37 = New System.Windows.Forms.CheckBox()
        Me.CheckBox38 = New System.Windows.Forms.CheckBox()
        Me.CheckBox39 = New System.Windows.Forms.CheckBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.C1SuperLabel2 = New C1.Win.C1SuperTooltip.C1SuperLabel()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.CheckBox40 = New System.Windows.Forms.CheckBox()
        Me.CheckBox41 = New System.Windows.Forms.CheckBox()
        Me.CheckBox42 = New System.Windows.Forms.CheckBox()
        Me.CheckBox43 = New System.Windows.Forms.CheckBox()
        Me.CheckBox44 = New System.Windows.Forms.CheckBox()
        Me.CheckBox45 = New System.Windows.Forms.CheckBox()
        Me.CheckBox46 = New System.Windows.Forms.CheckBox()
        Me.CheckBox47 = New System.Windows.Forms.CheckBox()
        Me.CheckBox48 = New System.Windows.Forms.CheckBox()
        Me.CheckBox49 = New System.Windows.Forms.CheckBox()
        Me.CheckBox50 = New System.Windows.Forms.CheckBox()
        Me.CheckBox51 = New System.Windows.Forms.CheckBox()
        Me.CheckBox52 = New System.Windows.Forms.CheckBox()
        Me.CheckBox53 = New System.Windows.Forms.CheckBox()
        Me.CheckBox54 = New System.Windows.Forms.CheckBox()
        Me.cmdOK = New C1.Win.C1Input.C1Button()
        Me.cmdCancel = New C1.Win.C1Input.C1Button()
        Me.chkTitle = New System.Windows.Forms.CheckBox()
        CType(Me.C1DockingTab1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.C1DockingTab1.SuspendLayout()
        Me.C1DockingTabPage1.SuspendLayout()
        Me.frameSpecialInstructions.SuspendLayout()
        Me.Frame1.SuspendLayout()
        CType(Me.cmdContactEmailAddresses, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdContactZipPostalCodes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdContactPhoneNumbers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdContactClearAllFields, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdContactSelectAllFields, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.C1DockingTabPage2.SuspendLayout()
        Me.Frame2.SuspendLayout()
        CType(Me.cmdAppointmentClearAllFields, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdAppointmentSelectAllFields, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.C1DockingTabPage3.SuspendLayout()
        Me.Frame3.SuspendLayout()
        CType(Me.cmdTaskClearAllFields, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdTaskSelectAllFields, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.cmdOK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdCancel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'C1DockingTab1
        '
        Me.C1DockingTab1.Controls.Add(Me.C1DockingTabPage1)
        Me.C1DockingTab1.Controls.Add(Me.C1DockingTabPage2)
        Me.C1DockingTab1.Controls.Add(Me.C1DockingTabPage3)
        Me.C1DockingTab1.Location = New System.Drawing.Point(6, 6)
        Me.C1DockingTab1.Name = "C1DockingTab1"
        Me.C1DockingTab1.SelectedIndex = 2
        Me.C1DockingTab1.Size = New System.Drawing.Size(534, 572)
        Me.C1DockingTab1.TabIndex = 0
        Me.C1DockingTab1.TabsSpacing = 5
        Me.C1DockingTab1.TabStyle = C1.Win.C1Command.TabStyleEnum.Office2016
        Me.C1DockingTab1.VisualStyle = C1.Win.C1Command.VisualStyle.Office2016Black
        Me.C1DockingTab1.VisualStyleBase = C1.Win.C1Command.VisualStyle.Office2016Black
        '
        'C1DockingTabPage1
        '
        Me.C1DockingTabPage1.Controls.Add(Me.chkTitle)
        Me.C1DockingTabPage1.Controls.Add(Me.chkLastName)
        Me.C1DockingTabPage1.Controls.Add(Me.chkDepartment)
        Me.C1DockingTabPage1.Controls.Add(Me.chkJobTitle)
        Me.C1DockingTabPage1.Controls.Add(Me.chkSubject)
        Me.C1DockingTabPage1.Controls.Add(Me.chkMiddleName)
        Me.C1DockingTabPage1.Controls.Add(Me.chkFirstName)
        Me.C1DockingTabPage1.Controls.Add(Me.chkWebPageAddress)
        Me.C1DockingTabPage1.Controls.Add(Me.chkTTYPhone)
        Me.C1DockingTabPage1.Controls.Add(Me.chkRadioPhone)
        Me.C1DockingTabPage1.Controls.Add(Me.chkPrimaryPhone)
        Me.C1DockingTabPage1.Controls.Add(Me.chkPager)
        Me.C1DockingTabPage1.Controls.Add(Me.chkOtherPhone)
        Me.C1DockingTabPage1.Controls.Add(Me.chkOtherFax)
        Me.C1DockingTabPage1.Controls.Add(Me.chkOtherCountry)
        Me.C1DockingTabPage1.Controls.Add(Me.chkOtherZip)
        Me.C1DockingTabPage1.Controls.Add(Me.chkOtherState)
        Me.C1DockingTabPage1.Controls.Add(Me.chkOtherCity)
        Me.C1DockingTabPage1.Controls.Add(Me.chkOtherStreetAddress)
        Me.C1DockingTabPage1.Controls.Add(Me.chkOfficeLocation)
        Me.C1DockingTabPage1.Controls.Add(Me.chkMobilePhone)
        Me.C1DockingTabPage1.Controls.Add(Me.chkHomePhone2)
        Me.C1DockingTabPage1.Controls.Add(Me.chkHomePhone)
        Me.C1DockingTabPage1.Controls.Add(Me.chkHomeFax)
        Me.C1DockingTabPage1.Controls.Add(Me.chkHomeCountry)
        Me.C1DockingTabPage1.Controls.Add(Me.chkHomeZip)
        Me.C1DockingTabPage1.Controls.Add(Me.chkHomeState)
        Me.C1DockingTabPage1.Controls.Add(Me.chkHomeCity)
        Me.C1DockingTabPage1.Controls.Add(Me.chkHomeStreetAddress)
        Me.C1DockingTabPage1.Controls.Add(Me.chkFileAs)
        Me.C1DockingTabPage1.Controls.Add(Me.chkEmail3DisplayAs)
        Me.C1DockingTabPage1.Controls.Add(Me.chkEmail2DisplayAs)
        Me.C1DockingTabPage1.Controls.Add(Me.chkEmailDisplayAs)
        Me.C1DockingTabPage1.Controls.Add(Me.chkEmail3Address)
        Me.C1DockingTabPage1.Controls.Add(Me.chkEmail2Address)
        Me.C1DockingTabPage1.Controls.Add(Me.chkEmailAddress)
        Me.C1DockingTabPage1.Controls.Add(Me.frameSpecialInstructions)
        Me.C1DockingTabPage1.Controls.Add(Me.Frame1)
        Me.C1DockingTabPage1.Controls.Add(Me.chkCompanyName)
        Me.C1DockingTabPage1.Controls.Add(Me.chkCompanyMainPhone)
        Me.C1DockingTabPage1.Controls.Add(Me.chkCarPhone)
        Me.C1DockingTabPage1.Controls.Add(Me.chkCallbackPhone)
        Me.C1DockingTabPage1.Controls.Add(Me.chkBusinessHomePage)
        Me.C1DockingTabPage1.Controls.Add(Me.chkBusinessFax)
        Me.C1DockingTabPage1.Controls.Add(Me.chkBusinessPhone2)
        Me.C1DockingTabPage1.Controls.Add(Me.chkBusinessPhone)
        Me.C1DockingTabPage1.Controls.Add(Me.chkBody)
        Me.C1DockingTabPage1.Controls.Add(Me.chkBusinessCountry)
        Me.C1DockingTabPage1.Controls.Add(Me.chkBusinessZip)
        Me.C1DockingTabPage1.Controls.Add(Me.chkBusinessState)
        Me.C1DockingTabPage1.Controls.Add(Me.chkBusinessCity)
        Me.C1DockingTabPage1.Controls.Add(Me.chkBusinessStreetAddress)
        Me.C1DockingTabPage1.Controls.Add(Me.chkAssistantsPhone)
        Me.C1DockingTabPage1.Controls.Add(Me.chkAccountName)
        Me.C1DockingTabPage1.Location = New System.Drawing.Point(1, 24)
        Me.C1DockingTabPage1.Name = "C1DockingTabPage1"
        Me.C1DockingTabPage1.Size = New System.Drawing.Size(532, 547)
        Me.C1DockingTabPage1.TabIndex = 0
        Me.C1DockingTabPage1.Text = "&Contacts"
        '
        'chkLastName
        '
        Me.chkLastName.AutoSize = True
        Me.chkLastName.Location = New System.Drawing.Point(187, 362)
        Me.chkLastName.Name = "chkLastName"
        Me.chkLastName.Size = New System.Drawing.Size(77, 17)
        Me.chkLastName.TabIndex = 49
        Me.chkLastName.Text = "Last Name"
        Me.chkLastName.UseVisualStyleBackColor = True
        '
        'chkDepartment
        '
        Me.chkDepartment.AutoSize = True
        Me.chkDepartment.Location = New System.Drawing.Point(10, 362)
        Me.chkDepartment.Name = "chkDepartment"
        Me.chkDepartment.Size = New System.Drawing.Size(81, 17)
        Me.chkDepartment.TabIndex = 48
        Me.chkDepartment.Text = "Department"
        Me.chkDepartment.UseVisualStyleBackColor = True
        '
        'chkJobTitle
        '
        Me.chkJobTitle.AutoSize = True
        Me.chkJobTitle.Location = New System.Drawing.Point(187, 341)
        Me.chkJobTitle.Name = "chkJobTitle"
        Me.chkJobTitle.Size = New System.Drawing.Size(66, 17)
        Me.chkJobTitle.TabIndex = 47
        Me.chkJobTitle.Text = "Job Title"
        Me.chkJobTitle.UseVisualStyleBackColor = True
        '
        'chkSubject
        '
        Me.chkSubject.AutoSize = True
        Me.chkSubject.Location = New System.Drawing.Point(361, 253)
        Me.chkSubject.Name = "chkSubject"
        Me.chkSubject.Size = New System.Drawing.Size(62, 17)
        Me.chkSubject.TabIndex = 46
        Me.chkSubject.Text = "Subject"
        Me.chkSubject.UseVisualStyleBackColor = True
        '
        'chkMiddleName
        '
        Me.chkMiddleName.AutoSize = True
        Me.chkMiddleName.Location = New System.Drawing.Point(187, 403)
        Me.chkMiddleName.Name = "chkMiddleName"
        Me.chkMiddleName.Size = New System.Drawing.Size(88, 17)
        Me.chkMiddleName.TabIndex = 45
        Me.chkMiddleName.Text = "Middle Name"
        Me.chkMiddleName.UseVisualStyleBackColor = True
        '
        'chkFirstName
        '
        Me.chkFirstName.AutoSize = True
        Me.chkFirstName.Location = New System.Drawing.Point(187, 143)
        Me.chkFirstName.Name = "chkFirstName"
        Me.chkFirstName.Size = New System.Drawing.Size(76, 17)
        Me.chkFirstName.TabIndex = 44
        Me.chkFirstName.Text = "First Name"
        Me.chkFirstName.UseVisualStyleBackColor = True
        '
        'chkWebPageAddress
        '
        Me.chkWebPageAddress.AutoSize = True
        Me.chkWebPageAddress.Location = New System.Drawing.Point(361, 319)
        Me.chkWebPageAddress.Name = "chkWebPageAddress"
        Me.chkWebPageAddress.Size = New System.Drawing.Size(118, 17)
        Me.chkWebPageAddress.TabIndex = 43
        Me.chkWebPageAddress.Text = "Web Page Address"
        Me.chkWebPageAddress.UseVisualStyleBackColor = True
        '
        'chkTTYPhone
        '
        Me.chkTTYPhone.AutoSize = True
        Me.chkTTYPhone.Location = New System.Drawing.Point(361, 297)
        Me.chkTTYPhone.Name = "chkTTYPhone"
        Me.chkTTYPhone.Size = New System.Drawing.Size(109, 17)
        Me.chkTTYPhone.TabIndex = 42
        Me.chkTTYPhone.Text = "TTY/TDD Phone"
        Me.chkTTYPhone.UseVisualStyleBackColor = True
        '
        'chkRadioPhone
        '
        Me.chkRadioPhone.AutoSize = True
        Me.chkRadioPhone.Location = New System.Drawing.Point(361, 231)
        Me.chkRadioPhone.Name = "chkRadioPhone"
        Me.chkRadioPhone.Size = New System.Drawing.Size(88, 17)
        Me.chkRadioPhone.TabIndex = 41
        Me.chkRadioPhone.Text = "Radio Phone"
        Me.chkRadioPhone.UseVisualStyleBackColor = True
        '
        'chkPrimaryPhone
        '
        Me.chkPrimaryPhone.AutoSize = True
        Me.chkPrimaryPhone.Location = New System.Drawing.Point(361, 209)
        Me.chkPrimaryPhone.Name = "chkPrimaryPhone"
        Me.chkPrimaryPhone.Size = New System.Drawing.Size(94, 17)
        Me.chkPrimaryPhone.TabIndex = 40
        Me.chkPrimaryPhone.Text = "Primary Phone"
        Me.chkPrimaryPhone.UseVisualStyleBackColor = True
        '
        'chkPager
        '
        Me.chkPager.AutoSize = True
        Me.chkPager.Location = New System.Drawing.Point(361, 187)
        Me.chkPager.Name = "chkPager"
        Me.chkPager.Size = New System.Drawing.Size(54, 17)
        Me.chkPager.TabIndex = 39
        Me.chkPager.Text = "Pager"
        Me.chkPager.UseVisualStyleBackColor = True
        '
        'chkOtherPhone
        '
        Me.chkOtherPhone.AutoSize = True
        Me.chkOtherPhone.Location = New System.Drawing.Point(361, 165)
        Me.chkOtherPhone.Name = "chkOtherPhone"
        Me.chkOtherPhone.Size = New System.Drawing.Size(86, 17)
        Me.chkOtherPhone.TabIndex = 38
        Me.chkOtherPhone.Text = "Other Phone"
        Me.chkOtherPhone.UseVisualStyleBackColor = True
        '
        'chkOtherFax
        '
        Me.chkOtherFax.AutoSize = True
        Me.chkOtherFax.Location = New System.Drawing.Point(361, 143)
        Me.chkOtherFax.Name = "chkOtherFax"
        Me.chkOtherFax.Size = New System.Drawing.Size(72, 17)
        Me.chkOtherFax.TabIndex = 37
        Me.chkOtherFax.Text = "Other Fax"
        Me.chkOtherFax.UseVisualStyleBackColor = True
        '
        'chkOtherCountry
        '
        Me.chkOtherCountry.AutoSize = True
        Me.chkOtherCountry.Location = New System.Drawing.Point(361, 121)
        Me.chkOtherCountry.Name = "chkOtherCountry"
        Me.chkOtherCountry.Size = New System.Drawing.Size(91, 17)
        Me.chkOtherCountry.TabIndex = 9
        Me.chkOtherCountry.Text = "Other Country"
        Me.chkOtherCountry.UseVisualStyleBackColor = True
        '
        'chkOtherZip
        '
        Me.chkOtherZip.AutoSize = True
        Me.chkOtherZip.Location = New System.Drawing.Point(361, 99)
        Me.chkOtherZip.Name = "chkOtherZip"
        Me.chkOtherZip.Size = New System.Drawing.Size(132, 17)
        Me.chkOtherZip.TabIndex = 36
        Me.chkOtherZip.Text = "Other Zip/Postal Code"
        Me.chkOtherZip.UseVisualStyleBackColor = True
        '
        'chkOtherState
        '
        Me.chkOtherState.AutoSize = True
        Me.chkOtherState.Location = New System.Drawing.Point(361, 77)
        Me.chkOtherState.Name = "chkOtherState"
        Me.chkOtherState.Size = New System.Drawing.Size(80, 17)
        Me.chkOtherState.TabIndex = 35
        Me.chkOtherState.Text = "Other State"
        Me.chkOtherState.UseVisualStyleBackColor = True
        '
        'chkOtherCity
        '
        Me.chkOtherCity.AutoSize = True
        Me.chkOtherCity.Location = New System.Drawing.Point(361, 55)
        Me.chkOtherCity.Name = "chkOtherCity"
        Me.chkOtherCity.Size = New System.Drawing.Size(72, 17)
        Me.chkOtherCity.TabIndex = 34
        Me.chkOtherCity.Text = "Other City"
        Me.chkOtherCity.UseVisualStyleBackColor = True
        '
        'chkOtherStreetAddress
        '
        Me.chkOtherStreetAddress.AutoSize = True
        Me.chkOtherStreetAddress.Location = New System.Drawing.Point(361, 33)
        Me.chkOtherStreetAddress.Name = "chkOtherStreetAddress"
        Me.chkOtherStreetAddress.Size = New System.Drawing.Size(124, 17)
        Me.chkOtherStreetAddress.TabIndex = 33
        Me.chkOtherStreetAddress.Text = "Other Street Address"
        Me.chkOtherStreetAddress.UseVisualStyleBackColor = True
        '
        'chkOfficeLocation
        '
        Me.chkOfficeLocation.AutoSize = True
        Me.chkOfficeLocation.Location = New System.Drawing.Point(361, 11)
        Me.chkOfficeLocation.Name = "chkOfficeLocation"
        Me.chkOfficeLocation.Size = New System.Drawing.Size(98, 17)
        Me.chkOfficeLocation.TabIndex = 32
        Me.chkOfficeLocation.Text = "Office Location"
        Me.chkOfficeLocation.UseVisualStyleBackColor = True
        '
        'chkMobilePhone
        '
        Me.chkMobilePhone.AutoSize = True
        Me.chkMobilePhone.Location = New System.Drawing.Point(187, 382)
        Me.chkMobilePhone.Name = "chkMobilePhone"
        Me.chkMobilePhone.Size = New System.Drawing.Size(91, 17)
        Me.chkMobilePhone.TabIndex = 31
        Me.chkMobilePhone.Text = "Mobile Phone"
        Me.chkMobilePhone.UseVisualStyleBackColor = True
        '
        'chkHomePhone2
        '
        Me.chkHomePhone2.AutoSize = True
        Me.chkHomePhone2.Location = New System.Drawing.Point(187, 319)
        Me.chkHomePhone2.Name = "chkHomePhone2"
        Me.chkHomePhone2.Size = New System.Drawing.Size(97, 17)
        Me.chkHomePhone2.TabIndex = 30
        Me.chkHomePhone2.Text = "Home Phone 2"
        Me.chkHomePhone2.UseVisualStyleBackColor = True
        '
        'chkHomePhone
        '
        Me.chkHomePhone.AutoSize = True
        Me.chkHomePhone.Location = New System.Drawing.Point(187, 297)
        Me.chkHomePhone.Name = "chkHomePhone"
        Me.chkHomePhone.Size = New System.Drawing.Size(88, 17)
        Me.chkHomePhone.TabIndex = 29
        Me.chkHomePhone.Text = "Home Phone"
        Me.chkHomePhone.UseVisualStyleBackColor = True
        '
        'chkHomeFax
        '
        Me.chkHomeFax.AutoSize = True
        Me.chkHomeFax.Location = New System.Drawing.Point(187, 275)
        Me.chkHomeFax.Name = "chkHomeFax"
        Me.chkHomeFax.Size = New System.Drawing.Size(74, 17)
        Me.chkHomeFax.TabIndex = 28
        Me.chkHomeFax.Text = "Home Fax"
        Me.chkHomeFax.UseVisualStyleBackColor = True
        '
        'chkHomeCountry
        '
        Me.chkHomeCountry.AutoSize = True
        Me.chkHomeCountry.Location = New System.Drawing.Point(187, 253)
        Me.chkHomeCountry.Name = "chkHomeCountry"
        Me.chkHomeCountry.Size = New System.Drawing.Size(93, 17)
        Me.chkHomeCountry.TabIndex = 7
        Me.chkHomeCountry.Text = "Home Country"
        Me.chkHomeCountry.UseVisualStyleBackColor = True
        '
        'chkHomeZip
        '
        Me.chkHomeZip.AutoSize = True
        Me.chkHomeZip.Location = New System.Drawing.Point(187, 231)
        Me.chkHomeZip.Name = "chkHomeZip"
        Me.chkHomeZip.Size = New System.Drawing.Size(134, 17)
        Me.chkHomeZip.TabIndex = 27
        Me.chkHomeZip.Text = "Home Zip/Postal Code"
        Me.chkHomeZip.UseVisualStyleBackColor = True
        '
        'chkHomeState
        '
        Me.chkHomeState.AutoSize = True
        Me.chkHomeState.Location = New System.Drawing.Point(187, 209)
        Me.chkHomeState.Name = "chkHomeState"
        Me.chkHomeState.Size = New System.Drawing.Size(82, 17)
        Me.chkHomeState.TabIndex = 26
        Me.chkHomeState.Text = "Home State"
        Me.chkHomeState.UseVisualStyleBackColor = True
        '
        'chkHomeCity
        '
        Me.chkHomeCity.AutoSize = True
        Me.chkHomeCity.Location = New System.Drawing.Point(187, 187)
        Me.chkHomeCity.Name = "chkHomeCity"
        Me.chkHomeCity.Size = New System.Drawing.Size(74, 17)
        Me.chkHomeCity.TabIndex = 25
        Me.chkHomeCity.Text = "Home City"
        Me.chkHomeCity.UseVisualStyleBackColor = True
        '
        'chkHomeStreetAddress
        '
        Me.chkHomeStreetAddress.AutoSize = True
        Me.chkHomeStreetAddress.Location = New System.Drawing.Point(187, 165)
        Me.chkHomeStreetAddress.Name = "chkHomeStreetAddress"
        Me.chkHomeStreetAddress.Size = New System.Drawing.Size(126, 17)
        Me.chkHomeStreetAddress.TabIndex = 24
        Me.chkHomeStreetAddress.Text = "Home Street Address"
        Me.chkHomeStreetAddress.UseVisualStyleBackColor = True
        '
        'chkFileAs
        '
        Me.chkFileAs.AutoSize = True
        Me.chkFileAs.Location = New System.Drawing.Point(187, 121)
        Me.chkFileAs.Name = "chkFileAs"
        Me.chkFileAs.Size = New System.Drawing.Size(57, 17)
        Me.chkFileAs.TabIndex = 23
        Me.chkFileAs.Text = "File As"
        Me.chkFileAs.UseVisualStyleBackColor = True
        '
        'chkEmail3DisplayAs
        '
        Me.chkEmail3DisplayAs.AutoSize = True
        Me.chkEmail3DisplayAs.Location = New System.Drawing.Point(187, 99)
        Me.chkEmail3DisplayAs.Name = "chkEmail3DisplayAs"
        Me.chkEmail3DisplayAs.Size = New System.Drawing.Size(112, 17)
        Me.chkEmail3DisplayAs.TabIndex = 22
        Me.chkEmail3DisplayAs.Text = "Email 3 Display As"
        Me.chkEmail3DisplayAs.UseVisualStyleBackColor = True
        '
        'chkEmail2DisplayAs
        '
        Me.chkEmail2DisplayAs.AutoSize = True
        Me.chkEmail2DisplayAs.Location = New System.Drawing.Point(187, 77)
        Me.chkEmail2DisplayAs.Name = "chkEmail2DisplayAs"
        Me.chkEmail2DisplayAs.Size = New System.Drawing.Size(112, 17)
        Me.chkEmail2DisplayAs.TabIndex = 21
        Me.chkEmail2DisplayAs.Text = "Email 2 Display As"
        Me.chkEmail2DisplayAs.UseVisualStyleBackColor = True
        '
        'chkEmailDisplayAs
        '
        Me.chkEmailDisplayAs.AutoSize = True
        Me.chkEmailDisplayAs.Location = New System.Drawing.Point(187, 55)
        Me.chkEmailDisplayAs.Name = "chkEmailDisplayAs"
        Me.chkEmailDisplayAs.Size = New System.Drawing.Size(103, 17)
        Me.chkEmailDisplayAs.TabIndex = 20
        Me.chkEmailDisplayAs.Text = "Email Display As"
        Me.chkEmailDisplayAs.UseVisualStyleBackColor = True
        '
        'chkEmail3Address
        '
        Me.chkEmail3Address.AutoSize = True
        Me.chkEmail3Address.Location = New System.Drawing.Point(187, 33)
        Me.chkEmail3Address.Name = "chkEmail3Address"
        Me.chkEmail3Address.Size = New System.Drawing.Size(101, 17)
        Me.chkEmail3Address.TabIndex = 19
        Me.chkEmail3Address.Text = "Email 3 Address"
        Me.chkEmail3Address.UseVisualStyleBackColor = True
        '
        'chkEmail2Address
        '
        Me.chkEmail2Address.AutoSize = True
        Me.chkEmail2Address.Location = New System.Drawing.Point(187, 11)
        Me.chkEmail2Address.Name = "chkEmail2Address"
        Me.chkEmail2Address.Size = New System.Drawing.Size(101, 17)
        Me.chkEmail2Address.TabIndex = 18
        Me.chkEmail2Address.Text = "Email 2 Address"
        Me.chkEmail2Address.UseVisualStyleBackColor = True
        '
        'chkEmailAddress
        '
        Me.chkEmailAddress.AutoSize = True
        Me.chkEmailAddress.Location = New System.Drawing.Point(10, 384)
        Me.chkEmailAddress.Name = "chkEmailAddress"
        Me.chkEmailAddress.Size = New System.Drawing.Size(92, 17)
        Me.chkEmailAddress.TabIndex = 17
        Me.chkEmailAddress.Text = "Email Address"
        Me.chkEmailAddress.UseVisualStyleBackColor = True
        '
        'frameSpecialInstructions
        '
        Me.frameSpecialInstructions.Controls.Add(Me.cboSpecialInstructions)
        Me.frameSpecialInstructions.Controls.Add(Me.lblSpecialInstructions)
        Me.frameSpecialInstructions.Location = New System.Drawing.Point(319, 336)
        Me.frameSpecialInstructions.Name = "frameSpecialInstructions"
        Me.frameSpecialInstructions.Size = New System.Drawing.Size(206, 103)
        Me.frameSpecialInstructions.TabIndex = 16
        Me.frameSpecialInstructions.TabStop = False
        Me.frameSpecialInstructions.Text = "Special Instructions"
        '
        'cboSpecialInstructions
        '
        Me.cboSpecialInstructions.FormattingEnabled = True
        Me.cboSpecialInstructions.Location = New System.Drawing.Point(12, 75)
        Me.cboSpecialInstructions.Name = "cboSpecialInstructions"
        Me.cboSpecialInstructions.Size = New System.Drawing.Size(184, 21)
        Me.cboSpecialInstructions.TabIndex = 1
        Me.cboSpecialInstructions.Text = "None"
        '
        'lblSpecialInstructions
        '
        Me.lblSpecialInstructions.Location = New System.Drawing.Point(8, 16)
        Me.lblSpecialInstructions.Name = "lblSpecialInstructions"
        Me.lblSpecialInstructions.Size = New System.Drawing.Size(196, 64)
        Me.lblSpecialInstructions.TabIndex = 0
        Me.lblSpecialInstructions.Text = "Use this area to refine how phone numbers should be handled.  See the help file f" &
    "or more information about how to use this feature."
        Me.lblSpecialInstructions.UseMnemonic = True
        '
        'Frame1
        '
        Me.Frame1.Controls.Add(Me.cmdContactEmailAddresses)
        Me.Frame1.Controls.Add(Me.cmdContactZipPostalCodes)
        Me.Frame1.Controls.Add(Me.cmdContactPhoneNumbers)
        Me.Frame1.Controls.Add(Me.cmdContactClearAllFields)
        Me.Frame1.Controls.Add(Me.cmdContactSelectAllFields)
        Me.Frame1.Controls.Add(Me.Label1)
        Me.Frame1.Location = New System.Drawing.Point(8, 436)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(518, 118)
        Me.Frame1.TabIndex = 15
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Common Search And Replace Functions"
        '
        'cmdContactEmailAddresses
        '
        Me.cmdContactEmailAddresses.Location = New System.Drawing.Point(410, 84)
        Me.cmdContactEmailAddresses.Name = "cmdContactEmailAddresses"
        Me.cmdContactEmailAddresses.Size = New System.Drawing.Size(98, 24)
        Me.cmdContactEmailAddresses.TabIndex = 5
        Me.cmdContactEmailAddresses.Text = "Email Addresses"
        Me.cmdContactEmailAddresses.UseVisualStyleBackColor = True
        '
        'cmdContactZipPostalCodes
        '
        Me.cmdContactZipPostalCodes.Location = New System.Drawing.Point(309, 84)
        Me.cmdContactZipPostalCodes.Name = "cmdContactZipPostalCodes"
        Me.cmdContactZipPostalCodes.Size = New System.Drawing.Size(98, 24)
        Me.cmdContactZipPostalCodes.TabIndex = 4
        Me.cmdContactZipPostalCodes.Text = "Zip/Postal Codes"
        Me.cmdContactZipPostalCodes.UseVisualStyleBackColor = True
        '
        'cmdContactPhoneNumbers
        '
        Me.cmdContactPhoneNumbers.Location = New System.Drawing.Point(208, 84)
        Me.cmdContactPhoneNumbers.Name = "cmdContactPhoneNumbers"
        Me.cmdContactPhoneNumbers.Size = New System.Drawing.Size(98, 24)
        Me.cmdContactPhoneNumbers.TabIndex = 3
        Me.cmdContactPhoneNumbers.Text = "Phone Numbers"
        Me.cmdContactPhoneNumbers.UseVisualStyleBackColor = True
        '
        'cmdContactClearAllFields
        '
        Me.cmdContactClearAllFields.Location = New System.Drawing.Point(107, 84)
        Me.cmdContactClearAllFields.Name = "cmdContactClearAllFields"
        Me.cmdContactClearAllFields.Size = New System.Drawing.Size(98, 24)
        Me.cmdContactClearAllFields.TabIndex = 2
        Me.cmdContactClearAllFields.Text = "Clear All Fields"
        Me.cmdContactClearAllFields.UseVisualStyleBackColor = True
        '
        'cmdContactSelectAllFields
        '
        Me.cmdContactSelectAllFields.Location = New System.Drawing.Point(6, 84)
        Me.cmdContactSelectAllFields.Name = "cmdContactSelectAllFields"
        Me.cmdContactSelectAllFields.Size = New System.Drawing.Size(98, 24)
        Me.cmdContactSelectAllFields.TabIndex = 1
        Me.cmdContactSelectAllFields.Text = "Select All Fields"
        Me.cmdContactSelectAllFields.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(502, 60)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = resources.GetString("Label1.Text")
        Me.Label1.UseMnemonic = True
        '
        'chkCompanyName
        '
        Me.chkCompanyName.AutoSize = True
        Me.chkCompanyName.Location = New System.Drawing.Point(10, 341)
        Me.chkCompanyName.Name = "chkCompanyName"
        Me.chkCompanyName.Size = New System.Drawing.Size(101, 17)
        Me.chkCompanyName.TabIndex = 14
        Me.chkCompanyName.Text = "Company Name"
        Me.chkCompanyName.UseVisualStyleBackColor = True
        '
        'chkCompanyMainPhone
        '
        Me.chkCompanyMainPhone.AutoSize = True
        Me.chkCompanyMainPhone.Location = New System.Drawing.Point(10, 319)
        Me.chkCompanyMainPhone.Name = "chkCompanyMainPhone"
        Me.chkCompanyMainPhone.Size = New System.Drawing.Size(130, 17)
        Me.chkCompanyMainPhone.TabIndex = 13
        Me.chkCompanyMainPhone.Text = "Company Main Phone"
        Me.chkCompanyMainPhone.UseVisualStyleBackColor = True
        '
        'chkCarPhone
        '
        Me.chkCarPhone.AutoSize = True
        Me.chkCarPhone.Location = New System.Drawing.Point(10, 297)
        Me.chkCarPhone.Name = "chkCarPhone"
        Me.chkCarPhone.Size = New System.Drawing.Size(76, 17)
        Me.chkCarPhone.TabIndex = 12
        Me.chkCarPhone.Text = "Car Phone"
        Me.chkCarPhone.UseVisualStyleBackColor = True
        '
        'chkCallbackPhone
        '
        Me.chkCallbackPhone.AutoSize = True
        Me.chkCallbackPhone.Location = New System.Drawing.Point(10, 275)
        Me.chkCallbackPhone.Name = "chkCallbackPhone"
        Me.chkCallbackPhone.Size = New System.Drawing.Size(101, 17)
        Me.chkCallbackPhone.TabIndex = 11
        Me.chkCallbackPhone.Text = "Callback Phone"
        Me.chkCallbackPhone.UseVisualStyleBackColor = True
        '
        'chkBusinessHomePage
        '
        Me.chkBusinessHomePage.AutoSize = True
        Me.chkBusinessHomePage.Location = New System.Drawing.Point(10, 253)
        Me.chkBusinessHomePage.Name = "chkBusinessHomePage"
        Me.chkBusinessHomePage.Size = New System.Drawing.Size(127, 17)
        Me.chkBusinessHomePage.TabIndex = 10
        Me.chkBusinessHomePage.Text = "Business Home Page"
        Me.chkBusinessHomePage.UseVisualStyleBackColor = True
        '
        'chkBusinessFax
        '
        Me.chkBusinessFax.AutoSize = True
        Me.chkBusinessFax.Location = New System.Drawing.Point(10, 231)
        Me.chkBusinessFax.Name = "chkBusinessFax"
        Me.chkBusinessFax.Size = New System.Drawing.Size(88, 17)
        Me.chkBusinessFax.TabIndex = 9
        Me.chkBusinessFax.Text = "Business Fax"
        Me.chkBusinessFax.UseVisualStyleBackColor = True
        '
        'chkBusinessPhone2
        '
        Me.chkBusinessPhone2.AutoSize = True
        Me.chkBusinessPhone2.Location = New System.Drawing.Point(10, 209)
        Me.chkBusinessPhone2.Name = "chkBusinessPhone2"
        Me.chkBusinessPhone2.Size = New System.Drawing.Size(111, 17)
        Me.chkBusinessPhone2.TabIndex = 8
        Me.chkBusinessPhone2.Text = "Business Phone 2"
        Me.chkBusinessPhone2.UseVisualStyleBackColor = True
        '
        'chkBusinessPhone
        '
        Me.chkBusinessPhone.AutoSize = True
        Me.chkBusinessPhone.Location = New System.Drawing.Point(10, 187)
        Me.chkBusinessPhone.Name = "chkBusinessPhone"
        Me.chkBusinessPhone.Size = New System.Drawing.Size(102, 17)
        Me.chkBusinessPhone.TabIndex = 7
        Me.chkBusinessPhone.Text = "Business Phone"
        Me.chkBusinessPhone.UseVisualStyleBackColor = True
        '
        'chkBody
        '
        Me.chkBody.AutoSize = True
        Me.chkBody.Location = New System.Drawing.Point(10, 165)
        Me.chkBody.Name = "chkBody"
        Me.chkBody.Size = New System.Drawing.Size(87, 17)
        Me.chkBody.TabIndex = 6
        Me.chkBody.Text = "Body (Notes)"
        Me.chkBody.UseVisualStyleBackColor = True
        '
        'chkBusinessCountry
        '
        Me.chkBusinessCountry.AutoSize = True
        Me.chkBusinessCountry.Location = New System.Drawing.Point(10, 143)
        Me.chkBusinessCountry.Name = "chkBusinessCountry"
        Me.chkBusinessCountry.Size = New System.Drawing.Size(107, 17)
        Me.chkBusinessCountry.TabIndex = 8
        Me.chkBusinessCountry.Text = "Business Country"
        Me.chkBusinessCountry.UseVisualStyleBackColor = True
        '
        'chkBusinessZip
        '
        Me.chkBusinessZip.AutoSize = True
        Me.chkBusinessZip.Location = New System.Drawing.Point(10, 121)
        Me.chkBusinessZip.Name = "chkBusinessZip"
        Me.chkBusinessZip.Size = New System.Drawing.Size(148, 17)
        Me.chkBusinessZip.TabIndex = 5
        Me.chkBusinessZip.Text = "Business Zip/Postal Code"
        Me.chkBusinessZip.UseVisualStyleBackColor = True
        '
        'chkBusinessState
        '
        Me.chkBusinessState.AutoSize = True
        Me.chkBusinessState.Location = New System.Drawing.Point(10, 99)
        Me.chkBusinessState.Name = "chkBusinessState"
        Me.chkBusinessState.Size = New System.Drawing.Size(96, 17)
        Me.chkBusinessState.TabIndex = 4
        Me.chkBusinessState.Text = "Business State"
        Me.chkBusinessState.UseVisualStyleBackColor = True
        '
        'chkBusinessCity
        '
        Me.chkBusinessCity.AutoSize = True
        Me.chkBusinessCity.Location = New System.Drawing.Point(10, 77)
        Me.chkBusinessCity.Name = "chkBusinessCity"
        Me.chkBusinessCity.Size = New System.Drawing.Size(88, 17)
        Me.chkBusinessCity.TabIndex = 3
        Me.chkBusinessCity.Text = "Business City"
        Me.chkBusinessCity.UseVisualStyleBackColor = True
        '
        'chkBusinessStreetAddress
        '
        Me.chkBusinessStreetAddress.AutoSize = True
        Me.chkBusinessStreetAddress.Location = New System.Drawing.Point(10, 55)
        Me.chkBusinessStreetAddress.Name = "chkBusinessStreetAddress"
        Me.chkBusinessStreetAddress.Size = New System.Drawing.Size(140, 17)
        Me.chkBusinessStreetAddress.TabIndex = 2
        Me.chkBusinessStreetAddress.Text = "Business Street Address"
        Me.chkBusinessStreetAddress.UseVisualStyleBackColor = True
        '
        'chkAssistantsPhone
        '
        Me.chkAssistantsPhone.AutoSize = True
        Me.chkAssistantsPhone.Location = New System.Drawing.Point(10, 33)
        Me.chkAssistantsPhone.Name = "chkAssistantsPhone"
        Me.chkAssistantsPhone.Size = New System.Drawing.Size(109, 17)
        Me.chkAssistantsPhone.TabIndex = 1
        Me.chkAssistantsPhone.Text = "Assistant's Phone"
        Me.chkAssistantsPhone.UseVisualStyleBackColor = True
        '
        'chkAccountName
        '
        Me.chkAccountName.AutoSize = True
        Me.chkAccountName.Location = New System.Drawing.Point(10, 11)
        Me.chkAccountName.Name = "chkAccountName"
        Me.chkAccountName.Size = New System.Drawing.Size(97, 17)
        Me.chkAccountName.TabIndex = 0
        Me.chkAccountName.Text = "Account Name"
        Me.chkAccountName.UseVisualStyleBackColor = True
        '
        'C1DockingTabPage2
        '
        Me.C1DockingTabPage2.Controls.Add(Me.chkAppointmentBody)
        Me.C1DockingTabPage2.Controls.Add(Me.chkAppointmentEnd)
        Me.C1DockingTabPage2.Controls.Add(Me.chkAppointmentStart)
        Me.C1DockingTabPage2.Controls.Add(Me.chkAppointmentLocation)
        Me.C1DockingTabPage2.Controls.Add(Me.chkAppointmentSubject)
        Me.C1DockingTabPage2.Controls.Add(Me.Frame2)
        Me.C1DockingTabPage2.Location = New System.Drawing.Point(1, 24)
        Me.C1DockingTabPage2.Name = "C1DockingTabPage2"
        Me.C1DockingTabPage2.Size = New System.Drawing.Size(532, 547)
        Me.C1DockingTabPage2.TabIndex = 1
        Me.C1DockingTabPage2.Text = "&Appointments"
        '
        'chkAppointmentBody
        '
        Me.chkAppointmentBody.AutoSize = True
        Me.chkAppointmentBody.Location = New System.Drawing.Point(10, 108)
        Me.chkAppointmentBody.Name = "chkAppointmentBody"
        Me.chkAppointmentBody.Size = New System.Drawing.Size(50, 17)
        Me.chkAppointmentBody.TabIndex = 21
        Me.chkAppointmentBody.Text = "Body"
        Me.chkAppointmentBody.UseVisualStyleBackColor = True
        '
        'chkAppointmentEnd
        '
        Me.chkAppointmentEnd.AutoSize = True
        Me.chkAppointmentEnd.Location = New System.Drawing.Point(10, 86)
        Me.chkAppointmentEnd.Name = "chkAppointmentEnd"
        Me.chkAppointmentEnd.Size = New System.Drawing.Size(45, 17)
        Me.chkAppointmentEnd.TabIndex = 20
        Me.chkAppointmentEnd.Text = "End"
        Me.chkAppointmentEnd.UseVisualStyleBackColor = True
        '
        'chkAppointmentStart
        '
        Me.chkAppointmentStart.AutoSize = True
        Me.chkAppointmentStart.Location = New System.Drawing.Point(10, 64)
        Me.chkAppointmentStart.Name = "chkAppointmentStart"
        Me.chkAppointmentStart.Size = New System.Drawing.Size(48, 17)
        Me.chkAppointmentStart.TabIndex = 19
        Me.chkAppointmentStart.Text = "Start"
        Me.chkAppointmentStart.UseVisualStyleBackColor = True
        '
        'chkAppointmentLocation
        '
        Me.chkAppointmentLocation.AutoSize = True
        Me.chkAppointmentLocation.Location = New System.Drawing.Point(10, 42)
        Me.chkAppointmentLocation.Name = "chkAppointmentLocation"
        Me.chkAppointmentLocation.Size = New System.Drawing.Size(67, 17)
        Me.chkAppointmentLocation.TabIndex = 18
        Me.chkAppointmentLocation.Text = "Location"
        Me.chkAppointmentLocation.UseVisualStyleBackColor = True
        '
        'chkAppointmentSubject
        '
        Me.chkAppointmentSubject.AutoSize = True
        Me.chkAppointmentSubject.Location = New System.Drawing.Point(10, 20)
        Me.chkAppointmentSubject.Name = "chkAppointmentSubject"
        Me.chkAppointmentSubject.Size = New System.Drawing.Size(62, 17)
        Me.chkAppointmentSubject.TabIndex = 17
        Me.chkAppointmentSubject.Text = "Subject"
        Me.chkAppointmentSubject.UseVisualStyleBackColor = True
        '
        'Frame2
        '
        Me.Frame2.Controls.Add(Me.cmdAppointmentClearAllFields)
        Me.Frame2.Controls.Add(Me.cmdAppointmentSelectAllFields)
        Me.Frame2.Controls.Add(Me.Label2)
        Me.Frame2.Location = New System.Drawing.Point(8, 370)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(518, 118)
        Me.Frame2.TabIndex = 16
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Common Search And Replace Functions"
        '
        'cmdAppointmentClearAllFields
        '
        Me.cmdAppointmentClearAllFields.Location = New System.Drawing.Point(107, 84)
        Me.cmdAppointmentClearAllFields.Name = "cmdAppointmentClearAllFields"
        Me.cmdAppointmentClearAllFields.Size = New System.Drawing.Size(98, 24)
        Me.cmdAppointmentClearAllFields.TabIndex = 2
        Me.cmdAppointmentClearAllFields.Text = "Clear All Fields"
        Me.cmdAppointmentClearAllFields.UseVisualStyleBackColor = True
        '
        'cmdAppointmentSelectAllFields
        '
        Me.cmdAppointmentSelectAllFields.Location = New System.Drawing.Point(6, 84)
        Me.cmdAppointmentSelectAllFields.Name = "cmdAppointmentSelectAllFields"
        Me.cmdAppointmentSelectAllFields.Size = New System.Drawing.Size(98, 24)
        Me.cmdAppointmentSelectAllFields.TabIndex = 1
        Me.cmdAppointmentSelectAllFields.Text = "Select All Fields"
        Me.cmdAppointmentSelectAllFields.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(502, 60)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "The items that are checked above will be considered when looking for the text to s" &
    "earch for.  You can use these buttons to quickly select (or deselect) groups of " &
    "commonly used fields."
        Me.Label2.UseMnemonic = True
        '
        'C1DockingTabPage3
        '
        Me.C1DockingTabPage3.Controls.Add(Me.Frame3)
        Me.C1DockingTabPage3.Controls.Add(Me.chkTaskTotalWork)
        Me.C1DockingTabPage3.Controls.Add(Me.chkTaskSubject)
        Me.C1DockingTabPage3.Controls.Add(Me.chkTaskStartDate)
        Me.C1DockingTabPage3.Controls.Add(Me.chkTaskMileage)
        Me.C1DockingTabPage3.Controls.Add(Me.chkTaskDueDate)
        Me.C1DockingTabPage3.Controls.Add(Me.chkTaskDateCompleted)
        Me.C1DockingTabPage3.Controls.Add(Me.chkTaskCompanies)
        Me.C1DockingTabPage3.Controls.Add(Me.chkTaskBillingInformation)
        Me.C1DockingTabPage3.Controls.Add(Me.chkTaskBody)
        Me.C1DockingTabPage3.Controls.Add(Me.chkTaskActualWork)
        Me.C1DockingTabPage3.Location = New System.Drawing.Point(1, 24)
        Me.C1DockingTabPage3.Name = "C1DockingTabPage3"
        Me.C1DockingTabPage3.Size = New System.Drawing.Size(532, 547)
        Me.C1DockingTabPage3.TabIndex = 2
        Me.C1DockingTabPage3.Text = "&Tasks"
        '
        'Frame3
        '
        Me.Frame3.Controls.Add(Me.cmdTaskClearAllFields)
        Me.Frame3.Controls.Add(Me.cmdTaskSelectAllFields)
        Me.Frame3.Controls.Add(Me.Label3)
        Me.Frame3.Location = New System.Drawing.Point(8, 370)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Size = New System.Drawing.Size(518, 118)
        Me.Frame3.TabIndex = 28
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "Common Search And Replace Functions"
        '
        'cmdTaskClearAllFields
        '
        Me.cmdTaskClearAllFields.Location = New System.Drawing.Point(107, 84)
        Me.cmdTaskClearAllFields.Name = "cmdTaskClearAllFields"
        Me.cmdTaskClearAllFields.Size = New System.Drawing.Size(98, 24)
        Me.cmdTaskClearAllFields.TabIndex = 2
        Me.cmdTaskClearAllFields.Text = "Clear All Fields"
        Me.cmdTaskClearAllFields.UseVisualStyleBackColor = True
        '
        'cmdTaskSelectAllFields
        '
        Me.cmdTaskSelectAllFields.Location = New System.Drawing.Point(6, 84)
        Me.cmdTaskSelectAllFields.Name = "cmdTaskSelectAllFields"
        Me.cmdTaskSelectAllFields.Size = New System.Drawing.Size(98, 24)
        Me.cmdTaskSelectAllFields.TabIndex = 1
        Me.cmdTaskSelectAllFields.Text = "Select All Fields"
        Me.cmdTaskSelectAllFields.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 18)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(502, 60)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "The items that are checked above will be considered when looking for the text to s" &
    "earch for.  You can use these buttons to quickly select (or deselect) groups of " &
    "commonly used fields."
        Me.Label3.UseMnemonic = True
        '
        'chkTaskTotalWork
        '
        Me.chkTaskTotalWork.AutoSize = True
        Me.chkTaskTotalWork.Location = New System.Drawing.Point(10, 218)
        Me.chkTaskTotalWork.Name = "chkTaskTotalWork"
        Me.chkTaskTotalWork.Size = New System.Drawing.Size(79, 17)
        Me.chkTaskTotalWork.TabIndex = 27
        Me.chkTaskTotalWork.Text = "Total Work"
        Me.chkTaskTotalWork.UseVisualStyleBackColor = True
        '
        'chkTaskSubject
        '
        Me.chkTaskSubject.AutoSize = True
        Me.chkTaskSubject.Location = New System.Drawing.Point(10, 196)
        Me.chkTaskSubject.Name = "chkTaskSubject"
        Me.chkTaskSubject.Size = New System.Drawing.Size(62, 17)
        Me.chkTaskSubject.TabIndex = 26
        Me.chkTaskSubject.Text = "Subject"
        Me.chkTaskSubject.UseVisualStyleBackColor = True
        '
        'chkTaskStartDate
        '
        Me.chkTaskStartDate.AutoSize = True
        Me.chkTaskStartDate.Location = New System.Drawing.Point(10, 174)
        Me.chkTaskStartDate.Name = "chkTaskStartDate"
        Me.chkTaskStartDate.Size = New System.Drawing.Size(74, 17)
        Me.chkTaskStartDate.TabIndex = 25
        Me.chkTaskStartDate.Text = "Start Date"
        Me.chkTaskStartDate.UseVisualStyleBackColor = True
        '
        'chkTaskMileage
        '
        Me.chkTaskMileage.AutoSize = True
        Me.chkTaskMileage.Location = New System.Drawing.Point(10, 152)
        Me.chkTaskMileage.Name = "chkTaskMileage"
        Me.chkTaskMileage.Size = New System.Drawing.Size(63, 17)
        Me.chkTaskMileage.TabIndex = 24
        Me.chkTaskMileage.Text = "Mileage"
        Me.chkTaskMileage.UseVisualStyleBackColor = True
        '
        'chkTaskDueDate
        '
        Me.chkTaskDueDate.AutoSize = True
        Me.chkTaskDueDate.Location = New System.Drawing.Point(10, 130)
        Me.chkTaskDueDate.Name = "chkTaskDueDate"
        Me.chkTaskDueDate.Size = New System.Drawing.Size(72, 17)
        Me.chkTaskDueDate.TabIndex = 23
        Me.chkTaskDueDate.Text = "Due Date"
        Me.chkTaskDueDate.UseVisualStyleBackColor = True
        '
        'chkTaskDateCompleted
        '
        Me.chkTaskDateCompleted.AutoSize = True
        Me.chkTaskDateCompleted.Location = New System.Drawing.Point(10, 108)
        Me.chkTaskDateCompleted.Name = "chkTaskDateCompleted"
        Me.chkTaskDateCompleted.Size = New System.Drawing.Size(102, 17)
        Me.chkTaskDateCompleted.TabIndex = 22
        Me.chkTaskDateCompleted.Text = "Date Completed"
        Me.chkTaskDateCompleted.UseVisualStyleBackColor = True
        '
        'chkTaskCompanies
        '
        Me.chkTaskCompanies.AutoSize = True
        Me.chkTaskCompanies.Location = New System.Drawing.Point(10, 86)
        Me.chkTaskCompanies.Name = "chkTaskCompanies"
        Me.chkTaskCompanies.Size = New System.Drawing.Size(78, 17)
        Me.chkTaskCompanies.TabIndex = 21
        Me.chkTaskCompanies.Text = "Companies"
        Me.chkTaskCompanies.UseVisualStyleBackColor = True
        '
        'chkTaskBillingInformation
        '
        Me.chkTaskBillingInformation.AutoSize = True
        Me.chkTaskBillingInformation.Location = New System.Drawing.Point(10, 64)
        Me.chkTaskBillingInformation.Name = "chkTaskBillingInformation"
        Me.chkTaskBillingInformation.Size = New System.Drawing.Size(108, 17)
        Me.chkTaskBillingInformation.TabIndex = 20
        Me.chkTaskBillingInformation.Text = "Billing Information"
        Me.chkTaskBillingInformation.UseVisualStyleBackColor = True
        '
        'chkTaskBody
        '
        Me.chkTaskBody.AutoSize = True
        Me.chkTaskBody.Location = New System.Drawing.Point(10, 42)
        Me.chkTaskBody.Name = "chkTaskBody"
        Me.chkTaskBody.Size = New System.Drawing.Size(87, 17)
        Me.chkTaskBody.TabIndex = 19
        Me.chkTaskBody.Text = "Body (Notes)"
        Me.chkTaskBody.UseVisualStyleBackColor = True
        '
        'chkTaskActualWork
        '
        Me.chkTaskActualWork.AutoSize = True
        Me.chkTaskActualWork.Location = New System.Drawing.Point(10, 20)
        Me.chkTaskActualWork.Name = "chkTaskActualWork"
        Me.chkTaskActualWork.Size = New System.Drawing.Size(85, 17)
        Me.chkTaskActualWork.TabIndex = 18
        Me.chkTaskActualWork.Text = "Actual Work"
        Me.chkTaskActualWork.UseVisualStyleBackColor = True
        '
        'CheckBox28
        '
        Me.CheckBox28.AutoSize = True
        Me.CheckBox28.Location = New System.Drawing.Point(185, 259)
        Me.CheckBox28.Name = "CheckBox28"
        Me.CheckBox28.Size = New System.Drawing.Size(74, 17)
        Me.CheckBox28.TabIndex = 28
        Me.CheckBox28.Text = "Home Fax"
        Me.CheckBox28.UseVisualStyleBackColor = True
        '
        'CheckBox29
        '
        Me.CheckBox29.AutoSize = True
        Me.CheckBox29.Location = New System.Drawing.Point(186, 238)
        Me.CheckBox29.Name = "CheckBox29"
        Me.CheckBox29.Size = New System.Drawing.Size(134, 17)
        Me.CheckBox29.TabIndex = 27
        Me.CheckBox29.Text = "Home Zip/Postal Code"
        Me.CheckBox29.UseVisualStyleBackColor = True
        '
        'CheckBox30
        '
        Me.CheckBox30.AutoSize = True
        Me.CheckBox30.Location = New System.Drawing.Point(186, 216)
        Me.CheckBox30.Name = "CheckBox30"
        Me.CheckBox30.Size = New System.Drawing.Size(82, 17)
        Me.CheckBox30.TabIndex = 26
        Me.CheckBox30.Text = "Home State"
        Me.CheckBox30.UseVisualStyleBackColor = True
        '
        'CheckBox31
        '
        Me.CheckBox31.AutoSize = True
        Me.CheckBox31.Location = New System.Drawing.Point(186, 194)
        Me.CheckBox31.Name = "CheckBox31"
        Me.CheckBox31.Size = New System.Drawing.Size(74, 17)
        Me.CheckBox31.TabIndex = 25
        Me.CheckBox31.Text = "Home City"
        Me.CheckBox31.UseVisualStyleBackColor = True
        '
        'CheckBox32
        '
        Me.CheckBox32.AutoSize = True
        Me.CheckBox32.Location = New System.Drawing.Point(188, 173)
        Me.CheckBox32.Name = "CheckBox32"
        Me.CheckBox32.Size = New System.Drawing.Size(126, 17)
        Me.CheckBox32.TabIndex = 24
        Me.CheckBox32.Text = "Home Street Address"
        Me.CheckBox32.UseVisualStyleBackColor = True
        '
        'CheckBox33
        '
        Me.CheckBox33.AutoSize = True
        Me.CheckBox33.Location = New System.Drawing.Point(187, 152)
        Me.CheckBox33.Name = "CheckBox33"
        Me.CheckBox33.Size = New System.Drawing.Size(57, 17)
        Me.CheckBox33.TabIndex = 23
        Me.CheckBox33.Text = "File As"
        Me.CheckBox33.UseVisualStyleBackColor = True
        '
        'CheckBox34
        '
        Me.CheckBox34.AutoSize = True
        Me.CheckBox34.Location = New System.Drawing.Point(186, 129)
        Me.CheckBox34.Name = "CheckBox34"
        Me.CheckBox34.Size = New System.Drawing.Size(112, 17)
        Me.CheckBox34.TabIndex = 22
        Me.CheckBox34.Text = "Email 3 Display As"
        Me.CheckBox34.UseVisualStyleBackColor = True
        '
        'CheckBox35
        '
        Me.CheckBox35.AutoSize = True
        Me.CheckBox35.Location = New System.Drawing.Point(186, 105)
        Me.CheckBox35.Name = "CheckBox35"
        Me.CheckBox35.Size = New System.Drawing.Size(112, 17)
        Me.CheckBox35.TabIndex = 21
        Me.CheckBox35.Text = "Email 2 Display As"
        Me.CheckBox35.UseVisualStyleBackColor = True
        '
        'CheckBox36
        '
        Me.CheckBox36.AutoSize = True
        Me.CheckBox36.Location = New System.Drawing.Point(188, 83)
        Me.CheckBox36.Name = "CheckBox36"
        Me.CheckBox36.Size = New System.Drawing.Size(103, 17)
        Me.CheckBox36.TabIndex = 20
        Me.CheckBox36.Text = "Email Display As"
        Me.CheckBox36.UseVisualStyleBackColor = True
        '
        'CheckBox37
        '
        Me.CheckBox37.AutoSize = True
        Me.CheckBox37.Location = New System.Drawing.Point(187, 62)
        Me.CheckBox37.Name = "CheckBox37"
        Me.CheckBox37.Size = New System.Drawing.Size(101, 17)
        Me.CheckBox37.TabIndex = 19
        Me.CheckBox37.Text = "Email 3 Address"
        Me.CheckBox37.UseVisualStyleBackColor = True
        '
        'CheckBox38
        '
        Me.CheckBox38.AutoSize = True
        Me.CheckBox38.Location = New System.Drawing.Point(187, 40)
        Me.CheckBox38.Name = "CheckBox38"
        Me.CheckBox38.Size = New System.Drawing.Size(101, 17)
        Me.CheckBox38.TabIndex = 18
        Me.CheckBox38.Text = "Email 2 Address"
        Me.CheckBox38.UseVisualStyleBackColor = True
        '
        'CheckBox39
        '
        Me.CheckBox39.AutoSize = True
        Me.CheckBox39.Location = New System.Drawing.Point(187, 21)
        Me.CheckBox39.Name = "CheckBox39"
        Me.CheckBox39.Size = New System.Drawing.Size(92, 17)
        Me.CheckBox39.TabIndex = 17
        Me.CheckBox39.Text = "Email Address"
        Me.CheckBox39.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.ComboBox2)
        Me.GroupBox3.Controls.Add(Me.C1SuperLabel2)
        Me.GroupBox3.Location = New System.Drawing.Point(364, 240)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(162, 132)
        Me.GroupBox3.TabIndex = 16
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Special Instructions"
        '
        'ComboBox2
        '
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(12, 102)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(144, 21)
        Me.ComboBox2.TabIndex = 1
        Me.ComboBox2.Text = "None"
        '
        'C1SuperLabel2
        '
        Me.C1SuperLabel2.Location = New System.Drawing.Point(8, 20)
        Me.C1SuperLabel2.Name = "C1SuperLabel2"
        Me.C1SuperLabel2.Size = New System.Drawing.Size(146, 72)
        Me.C1SuperLabel2.TabIndex = 0
        Me.C1SuperLabel2.Text = "Use this area to refine how phone numbers should be handled.  See the help file f" &
    "or more information about how to use this feature."
        Me.C1SuperLabel2.UseMnemonic = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Location = New System.Drawing.Point(8, 370)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(518, 102)
        Me.GroupBox4.TabIndex = 15
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Common Search And Replace Functions"
        '
        'CheckBox40
        '
        Me.CheckBox40.AutoSize = True
        Me.CheckBox40.Location = New System.Drawing.Point(10, 328)
        Me.CheckBox40.Name = "CheckBox40"
        Me.CheckBox40.Size = New System.Drawing.Size(101, 17)
        Me.CheckBox40.TabIndex = 14
        Me.CheckBox40.Text = "Company Name"
        Me.CheckBox40.UseVisualStyleBackColor = True
        '
        'CheckBox41
        '
        Me.CheckBox41.AutoSize = True
        Me.CheckBox41.Location = New System.Drawing.Point(10, 306)
        Me.CheckBox41.Name = "CheckBox41"
        Me.CheckBox41.Size = New System.Drawing.Size(130, 17)
        Me.CheckBox41.TabIndex = 13
        Me.CheckBox41.Text = "Company Main Phone"
        Me.CheckBox41.UseVisualStyleBackColor = True
        '
        'CheckBox42
        '
        Me.CheckBox42.AutoSize = True
        Me.CheckBox42.Location = New System.Drawing.Point(10, 284)
        Me.CheckBox42.Name = "CheckBox42"
        Me.CheckBox42.Size = New System.Drawing.Size(76, 17)
        Me.CheckBox42.TabIndex = 12
        Me.CheckBox42.Text = "Car Phone"
        Me.CheckBox42.UseVisualStyleBackColor = True
        '
        'CheckBox43
        '
        Me.CheckBox43.AutoSize = True
        Me.CheckBox43.Location = New System.Drawing.Point(10, 262)
        Me.CheckBox43.Name = "CheckBox43"
        Me.CheckBox43.Size = New System.Drawing.Size(101, 17)
        Me.CheckBox43.TabIndex = 11
        Me.CheckBox43.Text = "Callback Phone"
        Me.CheckBox43.UseVisualStyleBackColor = True
        '
        'CheckBox44
        '
        Me.CheckBox44.AutoSize = True
        Me.CheckBox44.Location = New System.Drawing.Point(10, 240)
        Me.CheckBox44.Name = "CheckBox44"
        Me.CheckBox44.Size = New System.Drawing.Size(127, 17)
        Me.CheckBox44.TabIndex = 10
        Me.CheckBox44.Text = "Business Home Page"
        Me.CheckBox44.UseVisualStyleBackColor = True
        '
        'CheckBox45
        '
        Me.CheckBox45.AutoSize = True
        Me.CheckBox45.Location = New System.Drawing.Point(10, 218)
        Me.CheckBox45.Name = "CheckBox45"
        Me.CheckBox45.Size = New System.Drawing.Size(88, 17)
        Me.CheckBox45.TabIndex = 9
        Me.CheckBox45.Text = "Business Fax"
        Me.CheckBox45.UseVisualStyleBackColor = True
        '
        'CheckBox46
        '
        Me.CheckBox46.AutoSize = True
        Me.CheckBox46.Location = New System.Drawing.Point(10, 196)
        Me.CheckBox46.Name = "CheckBox46"
        Me.CheckBox46.Size = New System.Drawing.Size(111, 17)
        Me.CheckBox46.TabIndex = 8
        Me.CheckBox46.Text = "Business Phone 2"
        Me.CheckBox46.UseVisualStyleBackColor = True
        '
        'CheckBox47
        '
        Me.CheckBox47.AutoSize = True
        Me.CheckBox47.Location = New System.Drawing.Point(10, 174)
        Me.CheckBox47.Name = "CheckBox47"
        Me.CheckBox47.Size = New System.Drawing.Size(102, 17)
        Me.CheckBox47.TabIndex = 7
        Me.CheckBox47.Text = "Business Phone"
        Me.CheckBox47.UseVisualStyleBackColor = True
        '
        'CheckBox48
        '
        Me.CheckBox48.AutoSize = True
        Me.CheckBox48.Location = New System.Drawing.Point(10, 152)
        Me.CheckBox48.Name = "CheckBox48"
        Me.CheckBox48.Size = New System.Drawing.Size(87, 17)
        Me.CheckBox48.TabIndex = 6
        Me.CheckBox48.Text = "Body (Notes)"
        Me.CheckBox48.UseVisualStyleBackColor = True
        '
        'CheckBox49
        '
        Me.CheckBox49.AutoSize = True
        Me.CheckBox49.Location = New System.Drawing.Point(10, 130)
        Me.CheckBox49.Name = "CheckBox49"
        Me.CheckBox49.Size = New System.Drawing.Size(148, 17)
        Me.CheckBox49.TabIndex = 5
        Me.CheckBox49.Text = "Business Zip/Postal Code"
        Me.CheckBox49.UseVisualStyleBackColor = True
        '
        'CheckBox50
        '
        Me.CheckBox50.AutoSize = True
        Me.CheckBox50.Location = New System.Drawing.Point(10, 108)
        Me.CheckBox50.Name = "CheckBox50"
        Me.CheckBox50.Size = New System.Drawing.Size(96, 17)
        Me.CheckBox50.TabIndex = 4
        Me.CheckBox50.Text = "Business State"
        Me.CheckBox50.UseVisualStyleBackColor = True
        '
        'CheckBox51
        '
        Me.CheckBox51.AutoSize = True
        Me.CheckBox51.Location = New System.Drawing.Point(10, 86)
        Me.CheckBox51.Name = "CheckBox51"
        Me.CheckBox51.Size = New System.Drawing.Size(88, 17)
        Me.CheckBox51.TabIndex = 3
        Me.CheckBox51.Text = "Business City"
        Me.CheckBox51.UseVisualStyleBackColor = True
        '
        'CheckBox52
        '
        Me.CheckBox52.AutoSize = True
        Me.CheckBox52.Location = New System.Drawing.Point(10, 64)
        Me.CheckBox52.Name = "CheckBox52"
        Me.CheckBox52.Size = New System.Drawing.Size(140, 17)
        Me.CheckBox52.TabIndex = 2
        Me.CheckBox52.Text = "Business Street Address"
        Me.CheckBox52.UseVisualStyleBackColor = True
        '
        'CheckBox53
        '
        Me.CheckBox53.AutoSize = True
        Me.CheckBox53.Location = New System.Drawing.Point(10, 42)
        Me.CheckBox53.Name = "CheckBox53"
        Me.CheckBox53.Size = New System.Drawing.Size(109, 17)
        Me.CheckBox53.TabIndex = 1
        Me.CheckBox53.Text = "Assistant's Phone"
        Me.CheckBox53.UseVisualStyleBackColor = True
        '
        'CheckBox54
        '
        Me.CheckBox54.AutoSize = True
        Me.CheckBox54.Location = New System.Drawing.Point(10, 20)
        Me.CheckBox54.Name = "CheckBox54"
        Me.CheckBox54.Size = New System.Drawing.Size(97, 17)
        Me.CheckBox54.TabIndex = 0
        Me.CheckBox54.Text = "Account Name"
        Me.CheckBox54.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        Me.cmdOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdOK.Location = New System.Drawing.Point(305, 602)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(98, 24)
        Me.cmdOK.TabIndex = 5
        Me.cmdOK.Text = "&Ok"
        Me.cmdOK.UseVisualStyleBackColor = True
        Me.cmdOK.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2016Black
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(413, 602)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(98, 24)
        Me.cmdCancel.TabIndex = 6
        Me.cmdCancel.Text = "&Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        Me.cmdCancel.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2016Black
        '
        'chkTitle
        '
        Me.chkTitle.AutoSize = True
        Me.chkTitle.Location = New System.Drawing.Point(361, 275)
        Me.chkTitle.Name = "chkTitle"
        Me.chkTitle.Size = New System.Drawing.Size(46, 17)
        Me.chkTitle.TabIndex = 50
        Me.chkTitle.Text = "Title"
        Me.chkTitle.UseVisualStyleBackColor = True
        '
        'frmLookInFields
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(539, 638)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.C1DockingTab1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmLookInFields"
        Me.Text = "Look In Fields"
        CType(Me.C1DockingTab1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.C1DockingTab1.ResumeLayout(False)
        Me.C1DockingTabPage1.ResumeLayout(False)
        Me.C1DockingTabPage1.PerformLayout()
        Me.frameSpecialInstructions.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        CType(Me.cmdContactEmailAddresses, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdContactZipPostalCodes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdContactPhoneNumbers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdContactClearAllFields, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdContactSelectAllFields, System.ComponentModel.ISupportInitialize).EndInit()
        Me.C1DockingTabPage2.ResumeLayout(False)
        Me.C1DockingTabPage2.PerformLayout()
        Me.Frame2.ResumeLayout(False)
        CType(Me.cmdAppointmentClearAllFields, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdAppointmentSelectAllFields, System.ComponentModel.ISupportInitialize).EndInit()
        Me.C1DockingTabPage3.ResumeLayout(False)
        Me.C1DockingTabPage3.PerformLayout()
        Me.Frame3.ResumeLayout(False)
        CType(Me.cmdTaskClearAllFields, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdTaskSelectAllFields, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.cmdOK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdCancel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
