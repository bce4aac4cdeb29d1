<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIMSH000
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
        Me.cmdShopping = New System.Windows.Forms.Button()
        Me.cmdNutrients = New System.Windows.Forms.Button()
        Me.cmdColors = New System.Windows.Forms.Button()
        Me.cmdDiagnostics = New System.Windows.Forms.Button()
        Me.cmdLanguage = New System.Windows.Forms.Button()
        Me.cmdUsers = New System.Windows.Forms.Button()
        Me.cmdAbout = New System.Windows.Forms.Button()
        Me.cmdContact = New System.Windows.Forms.Button()
        Me.cmdStore = New System.Windows.Forms.Button()
        Me.cmdPrepare = New System.Windows.Forms.Button()
        Me.cmdCook = New System.Windows.Forms.Button()
        Me.cmdConsume = New System.Windows.Forms.Button()
        Me.cmdCountries = New System.Windows.Forms.Button()
        Me.cmdLogReactions = New System.Windows.Forms.Button()
        Me.cmdCommonCodes = New System.Windows.Forms.Button()
        Me.cmdLocations = New System.Windows.Forms.Button()
        Me.cmdGenetics = New System.Windows.Forms.Button()
        Me.cmdGlycemicIndex = New System.Windows.Forms.Button()
        Me.cmdQuickDiary = New System.Windows.Forms.Button()
        Me.cmdMissingDates = New System.Windows.Forms.Button()
        Me.cmdSummary = New System.Windows.Forms.Button()
        Me.cmdStudentPain = New System.Windows.Forms.Button()
        Me.cmdPreferences = New System.Windows.Forms.Button()
        Me.cmdPackingLists = New System.Windows.Forms.Button()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.txtMessage = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'cmdShopping
        '
        Me.cmdShopping.BackColor = System.Drawing.Color.Gold
        Me.cmdShopping.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdShopping.Location = New System.Drawing.Point(14, 11)
        Me.cmdShopping.Name = "cmdShopping"
        Me.cmdShopping.Size = New System.Drawing.Size(370, 33)
        Me.cmdShopping.TabIndex = 0
        Me.cmdShopping.Text = "HERON Shopping Menu"
        Me.cmdShopping.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdShopping.UseVisualStyleBackColor = False
        '
        'cmdNutrients
        '
        Me.cmdNutrients.BackColor = System.Drawing.Color.Gold
        Me.cmdNutrients.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNutrients.Location = New System.Drawing.Point(14, 49)
        Me.cmdNutrients.Name = "cmdNutrients"
        Me.cmdNutrients.Size = New System.Drawing.Size(370, 33)
        Me.cmdNutrients.TabIndex = 1
        Me.cmdNutrients.Text = "Nutrients and Nutrient Groups"
        Me.cmdNutrients.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdNutrients.UseVisualStyleBackColor = False
        '
        'cmdColors
        '
        Me.cmdColors.BackColor = System.Drawing.Color.Gold
        Me.cmdColors.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdColors.Location = New System.Drawing.Point(14, 87)
        Me.cmdColors.Name = "cmdColors"
        Me.cmdColors.Size = New System.Drawing.Size(370, 33)
        Me.cmdColors.TabIndex = 2
        Me.cmdColors.Text = "Applications Colors"
        Me.cmdColors.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdColors.UseVisualStyleBackColor = False
        '
        'cmdDiagnostics
        '
        Me.cmdDiagnostics.BackColor = System.Drawing.Color.Gold
        Me.cmdDiagnostics.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDiagnostics.Location = New System.Drawing.Point(14, 125)
        Me.cmdDiagnostics.Name = "cmdDiagnostics"
        Me.cmdDiagnostics.Size = New System.Drawing.Size(370, 33)
        Me.cmdDiagnostics.TabIndex = 3
        Me.cmdDiagnostics.Text = "Diagnostics"
        Me.cmdDiagnostics.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdDiagnostics.UseVisualStyleBackColor = False
        '
        'cmdLanguage
        '
        Me.cmdLanguage.BackColor = System.Drawing.Color.Gold
        Me.cmdLanguage.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLanguage.Location = New System.Drawing.Point(14, 163)
        Me.cmdLanguage.Name = "cmdLanguage"
        Me.cmdLanguage.Size = New System.Drawing.Size(370, 33)
        Me.cmdLanguage.TabIndex = 4
        Me.cmdLanguage.Text = "Language"
        Me.cmdLanguage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdLanguage.UseVisualStyleBackColor = False
        '
        'cmdUsers
        '
        Me.cmdUsers.BackColor = System.Drawing.Color.Gold
        Me.cmdUsers.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdUsers.Location = New System.Drawing.Point(14, 201)
        Me.cmdUsers.Name = "cmdUsers"
        Me.cmdUsers.Size = New System.Drawing.Size(370, 33)
        Me.cmdUsers.TabIndex = 5
        Me.cmdUsers.Text = "Add or Update a User"
        Me.cmdUsers.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdUsers.UseVisualStyleBackColor = False
        '
        'cmdAbout
        '
        Me.cmdAbout.BackColor = System.Drawing.Color.Gold
        Me.cmdAbout.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAbout.Location = New System.Drawing.Point(14, 239)
        Me.cmdAbout.Name = "cmdAbout"
        Me.cmdAbout.Size = New System.Drawing.Size(370, 33)
        Me.cmdAbout.TabIndex = 6
        Me.cmdAbout.Text = "About the Application"
        Me.cmdAbout.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdAbout.UseVisualStyleBackColor = False
        '
        'cmdContact
        '
        Me.cmdContact.BackColor = System.Drawing.Color.Gold
        Me.cmdContact.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdContact.Location = New System.Drawing.Point(14, 277)
        Me.cmdContact.Name = "cmdContact"
        Me.cmdContact.Size = New System.Drawing.Size(370, 33)
        Me.cmdContact.TabIndex = 7
        Me.cmdContact.Text = "Contact Us"
        Me.cmdContact.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdContact.UseVisualStyleBackColor = False
        '
        'cmdStore
        '
        Me.cmdStore.BackColor = System.Drawing.Color.Gold
        Me.cmdStore.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdStore.Location = New System.Drawing.Point(14, 315)
        Me.cmdStore.Name = "cmdStore"
        Me.cmdStore.Size = New System.Drawing.Size(370, 33)
        Me.cmdStore.TabIndex = 8
        Me.cmdStore.Text = "Store Purchased Items"
        Me.cmdStore.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdStore.UseVisualStyleBackColor = False
        '
        'cmdPrepare
        '
        Me.cmdPrepare.BackColor = System.Drawing.Color.Gold
        Me.cmdPrepare.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrepare.Location = New System.Drawing.Point(14, 353)
        Me.cmdPrepare.Name = "cmdPrepare"
        Me.cmdPrepare.Size = New System.Drawing.Size(370, 33)
        Me.cmdPrepare.TabIndex = 9
        Me.cmdPrepare.Text = "Prepare Stored Items"
        Me.cmdPrepare.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdPrepare.UseVisualStyleBackColor = False
        '
        'cmdCook
        '
        Me.cmdCook.BackColor = System.Drawing.Color.Gold
        Me.cmdCook.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCook.Location = New System.Drawing.Point(14, 391)
        Me.cmdCook.Name = "cmdCook"
        Me.cmdCook.Size = New System.Drawing.Size(370, 33)
        Me.cmdCook.TabIndex = 10
        Me.cmdCook.Text = "Cook Prepared Nutrients"
        Me.cmdCook.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdCook.UseVisualStyleBackColor = False
        '
        'cmdConsume
        '
        Me.cmdConsume.BackColor = System.Drawing.Color.Gold
        Me.cmdConsume.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdConsume.Location = New System.Drawing.Point(14, 429)
        Me.cmdConsume.Name = "cmdConsume"
        Me.cmdConsume.Size = New System.Drawing.Size(370, 33)
        Me.cmdConsume.TabIndex = 11
        Me.cmdConsume.Text = "Consume Prepared and Cooked Nutrients"
        Me.cmdConsume.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdConsume.UseVisualStyleBackColor = False
        '
        'cmdCountries
        '
        Me.cmdCountries.BackColor = System.Drawing.Color.Gold
        Me.cmdCountries.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCountries.Location = New System.Drawing.Point(14, 467)
        Me.cmdCountries.Name = "cmdCountries"
        Me.cmdCountries.Size = New System.Drawing.Size(370, 33)
        Me.cmdCountries.TabIndex = 12
        Me.cmdCountries.Text = "Countries and sub-countries"
        Me.cmdCountries.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdCountries.UseVisualStyleBackColor = False
        '
        'cmdLogReactions
        '
        Me.cmdLogReactions.BackColor = System.Drawing.Color.Gold
        Me.cmdLogReactions.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLogReactions.Location = New System.Drawing.Point(401, 11)
        Me.cmdLogReactions.Name = "cmdLogReactions"
        Me.cmdLogReactions.Size = New System.Drawing.Size(370, 33)
        Me.cmdLogReactions.TabIndex = 13
        Me.cmdLogReactions.Text = "Log Reactions"
        Me.cmdLogReactions.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdLogReactions.UseVisualStyleBackColor = False
        '
        'cmdCommonCodes
        '
        Me.cmdCommonCodes.BackColor = System.Drawing.Color.Gold
        Me.cmdCommonCodes.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCommonCodes.Location = New System.Drawing.Point(401, 49)
        Me.cmdCommonCodes.Name = "cmdCommonCodes"
        Me.cmdCommonCodes.Size = New System.Drawing.Size(370, 33)
        Me.cmdCommonCodes.TabIndex = 14
        Me.cmdCommonCodes.Text = "Add and Update Common Codes"
        Me.cmdCommonCodes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdCommonCodes.UseVisualStyleBackColor = False
        '
        'cmdLocations
        '
        Me.cmdLocations.BackColor = System.Drawing.Color.Gold
        Me.cmdLocations.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLocations.Location = New System.Drawing.Point(401, 87)
        Me.cmdLocations.Name = "cmdLocations"
        Me.cmdLocations.Size = New System.Drawing.Size(370, 33)
        Me.cmdLocations.TabIndex = 15
        Me.cmdLocations.Text = "Add, Delete or Update a Location"
        Me.cmdLocations.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdLocations.UseVisualStyleBackColor = False
        '
        'cmdGenetics
        '
        Me.cmdGenetics.BackColor = System.Drawing.Color.Gold
        Me.cmdGenetics.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGenetics.Location = New System.Drawing.Point(401, 125)
        Me.cmdGenetics.Name = "cmdGenetics"
        Me.cmdGenetics.Size = New System.Drawing.Size(370, 33)
        Me.cmdGenetics.TabIndex = 16
        Me.cmdGenetics.Text = "Genetics menu"
        Me.cmdGenetics.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdGenetics.UseVisualStyleBackColor = False
        '
        'cmdGlycemicIndex
        '
        Me.cmdGlycemicIndex.BackColor = System.Drawing.Color.Gold
        Me.cmdGlycemicIndex.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGlycemicIndex.Location = New System.Drawing.Point(401, 163)
        Me.cmdGlycemicIndex.Name = "cmdGlycemicIndex"
        Me.cmdGlycemicIndex.Size = New System.Drawing.Size(370, 33)
        Me.cmdGlycemicIndex.TabIndex = 17
        Me.cmdGlycemicIndex.Text = "Glycemic Index"
        Me.cmdGlycemicIndex.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdGlycemicIndex.UseVisualStyleBackColor = False
        '
        'cmdQuickDiary
        '
        Me.cmdQuickDiary.BackColor = System.Drawing.Color.Gold
        Me.cmdQuickDiary.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdQuickDiary.Location = New System.Drawing.Point(401, 201)
        Me.cmdQuickDiary.Name = "cmdQuickDiary"
        Me.cmdQuickDiary.Size = New System.Drawing.Size(370, 33)
        Me.cmdQuickDiary.TabIndex = 18
        Me.cmdQuickDiary.Text = "Quick Diary Entry"
        Me.cmdQuickDiary.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdQuickDiary.UseVisualStyleBackColor = False
        '
        'cmdMissingDates
        '
        Me.cmdMissingDates.BackColor = System.Drawing.Color.Gold
        Me.cmdMissingDates.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdMissingDates.Location = New System.Drawing.Point(401, 239)
        Me.cmdMissingDates.Name = "cmdMissingDates"
        Me.cmdMissingDates.Size = New System.Drawing.Size(370, 33)
        Me.cmdMissingDates.TabIndex = 19
        Me.cmdMissingDates.Text = "Missing Dates"
        Me.cmdMissingDates.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdMissingDates.UseVisualStyleBackColor = False
        '
        'cmdSummary
        '
        Me.cmdSummary.BackColor = System.Drawing.Color.Gold
        Me.cmdSummary.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSummary.Location = New System.Drawing.Point(401, 277)
        Me.cmdSummary.Name = "cmdSummary"
        Me.cmdSummary.Size = New System.Drawing.Size(370, 33)
        Me.cmdSummary.TabIndex = 20
        Me.cmdSummary.Text = "Summary"
        Me.cmdSummary.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdSummary.UseVisualStyleBackColor = False
        '
        'cmdStudentPain
        '
        Me.cmdStudentPain.BackColor = System.Drawing.Color.Gold
        Me.cmdStudentPain.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdStudentPain.Location = New System.Drawing.Point(401, 315)
        Me.cmdStudentPain.Name = "cmdStudentPain"
        Me.cmdStudentPain.Size = New System.Drawing.Size(370, 33)
        Me.cmdStudentPain.TabIndex = 21
        Me.cmdStudentPain.Text = "Student Pain Reporting"
        Me.cmdStudentPain.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdStudentPain.UseVisualStyleBackColor = False
        '
        'cmdPreferences
        '
        Me.cmdPreferences.BackColor = System.Drawing.Color.Gold
        Me.cmdPreferences.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPreferences.Location = New System.Drawing.Point(401, 353)
        Me.cmdPreferences.Name = "cmdPreferences"
        Me.cmdPreferences.Size = New System.Drawing.Size(370, 33)
        Me.cmdPreferences.TabIndex = 22
        Me.cmdPreferences.Text = "Update User Preferences"
        Me.cmdPreferences.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdPreferences.UseVisualStyleBackColor = False
        '
        'cmdPackingLists
        '
        Me.cmdPackingLists.BackColor = System.Drawing.Color.Gold
        Me.cmdPackingLists.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPackingLists.Location = New System.Drawing.Point(401, 391)
        Me.cmdPackingLists.Name = "cmdPackingLists"
        Me.cmdPackingLists.Size = New System.Drawing.Size(370, 33)
        Me.cmdPackingLists.TabIndex = 23
        Me.cmdPackingLists.Text = "Packing Lists"
        Me.cmdPackingLists.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdPackingLists.UseVisualStyleBackColor = False
        '
        'cmdExit
        '
        Me.cmdExit.BackColor = System.Drawing.Color.Gold
        Me.cmdExit.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(401, 429)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(370, 33)
        Me.cmdExit.TabIndex = 24
        Me.cmdExit.Text = "Exit"
        Me.cmdExit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdExit.UseVisualStyleBackColor = False
        '
        'txtMessage
        '
        Me.txtMessage.BackColor = System.Drawing.Color.Gray
        Me.txtMessage.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMessage.Location = New System.Drawing.Point(14, 527)
        Me.txtMessage.MaxLength = 100
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.ReadOnly = True
        Me.txtMessage.Size = New System.Drawing.Size(757, 29)
        Me.txtMessage.TabIndex = 25
        '
        'frmIMSH000
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkSlateBlue
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.cmdShopping)
        Me.Controls.Add(Me.cmdNutrients)
        Me.Controls.Add(Me.cmdColors)
        Me.Controls.Add(Me.cmdDiagnostics)
        Me.Controls.Add(Me.cmdLanguage)
        Me.Controls.Add(Me.cmdUsers)
        Me.Controls.Add(Me.cmdAbout)
        Me.Controls.Add(Me.cmdContact)
        Me.Controls.Add(Me.cmdStore)
        Me.Controls.Add(Me.cmdPrepare)
        Me.Controls.Add(Me.cmdCook)
        Me.Controls.Add(Me.cmdConsume)
        Me.Controls.Add(Me.cmdCountries)
        Me.Controls.Add(Me.cmdLogReactions)
        Me.Controls.Add(Me.cmdCommonCodes)
        Me.Controls.Add(Me.cmdLocations)
        Me.Controls.Add(Me.cmdGenetics)
        Me.Controls.Add(Me.cmdGlycemicIndex)
        Me.Controls.Add(Me.cmdQuickDiary)
        Me.Controls.Add(Me.cmdMissingDates)
        Me.Controls.Add(Me.cmdSummary)
        Me.Controls.Add(Me.cmdStudentPain)
        Me.Controls.Add(Me.cmdPreferences)
        Me.Controls.Add(Me.cmdPackingLists)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.txtMessage)
        Me.Name = "frmIMSH000"
        Me.Text = "HERON - Main Menu"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdShopping As System.Windows.Forms.Button
    Friend WithEvents cmdNutrients As System.Windows.Forms.Button
    Friend WithEvents cmdColors As System.Windows.Forms.Button
    Friend WithEvents cmdDiagnostics As System.Windows.Forms.Button
    Friend WithEvents cmdLanguage As System.Windows.Forms.Button
    Friend WithEvents cmdUsers As System.Windows.Forms.Button
    Friend WithEvents cmdAbout As System.Windows.Forms.Button
    Friend WithEvents cmdContact As System.Windows.Forms.Button
    Friend WithEvents cmdStore As System.Windows.Forms.Button
    Friend WithEvents cmdPrepare As System.Windows.Forms.Button
    Friend WithEvents cmdCook As System.Windows.Forms.Button
    Friend WithEvents cmdConsume As System.Windows.Forms.Button
    Friend WithEvents cmdCountries As System.Windows.Forms.Button
    Friend WithEvents cmdLogReactions As System.Windows.Forms.Button
    Friend WithEvents cmdCommonCodes As System.Windows.Forms.Button
    Friend WithEvents cmdLocations As System.Windows.Forms.Button
    Friend WithEvents cmdGenetics As System.Windows.Forms.Button
    Friend WithEvents cmdGlycemicIndex As System.Windows.Forms.Button
    Friend WithEvents cmdQuickDiary As System.Windows.Forms.Button
    Friend WithEvents cmdMissingDates As System.Windows.Forms.Button
    Friend WithEvents cmdSummary As System.Windows.Forms.Button
    Friend WithEvents cmdStudentPain As System.Windows.Forms.Button
    Friend WithEvents cmdPreferences As System.Windows.Forms.Button
    Friend WithEvents cmdPackingLists As System.Windows.Forms.Button
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents txtMessage As System.Windows.Forms.TextBox
End Class
