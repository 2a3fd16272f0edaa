Imports System.Data.Linq
Imports System.Data.Linq.Mapping


''' <summary>
''' Holds one company's settings as plain auto-properties, filled once by the constructor. The
''' data context that loads them is a local of the constructor and is not kept. Setting a
''' property here therefore changes only this object, and no change tracking follows it. Mapping
''' is explicit, one assignment per property. A new setting needs its property, its source
''' column and its assignment in the constructor. Without the assignment it silently keeps its
''' default even when the column holds data. Properties from fldMyCompanyInfo2ID onward come
''' from the second table and the rest from the first, so keep a new setting on the side whose
''' table it lives in.
''' </summary>
Public Class MyCompanyInfo

    ''' <summary>
    ''' Not nullable, so 0 here means either company 0 or a constructor that found no joined
    ''' row.
    ''' </summary>
    Public Property fldCompanyID As Integer
    ''' <summary>
    ''' Company identity and address settings are text taken straight from the first table. The
    ''' constructor does no trimming, casing or defaulting, so each value appears here exactly as
    ''' the column held it. A caller that shows an address must decide for itself how to skip a line
    ''' that is Nothing or empty.
    ''' </summary>
    Public Property fldCompanyName As String
    Public Property fldAddressLine1 As String
    Public Property fldAddressLine2 As String
    Public Property fldCity As String
    Public Property fldState As String
    ''' <summary>
    ''' This is kept as a String rather than a number, so a leading zero survives: a stored 01234
    ''' keeps all five characters, where an Integer would read 1234. Code that validates or sorts it
    ''' must treat it as text.
    ''' </summary>
    Public Property fldZip As String
    ''' <summary>
    ''' Phone and fax numbers are free text, and no format is enforced here. Two companies may store
    ''' the same number with different punctuation, so normalize both sides before comparing them.
    ''' </summary>
    Public Property fldVoicePhone1 As String
    Public Property fldVoicePhone2 As String
    Public Property fldFaxPhone As String
    ''' <summary>
    ''' Nullable settings hold Nothing both when the column is NULL and when no row was loaded.
    ''' Read them with HasValue or GetValueOrDefault, because Value throws
    ''' InvalidOperationException when there is none.
    ''' </summary>
    Public Property fldPeriodEndingWeekDay As System.Nullable(Of Short)
    ''' <summary>
    ''' Equality on a nullable Integer is lifted. When there is no value, fldPayPeriodID = 3 gives
    ''' Nothing, not False, and an If treats Nothing as False. So for a missing value both If
    ''' fldPayPeriodID = 3 and If fldPayPeriodID &lt;&gt; 3 skip their bodies, and neither branch
    ''' acts as the fallback.
    ''' </summary>
    Public Property fldPayPeriodID As System.Nullable(Of Integer)
    ''' <summary>
    ''' GetValueOrDefault on this Nullable(Of Date) returns Date.MinValue when nothing is stored.
    ''' That is a real Date, so code that sorts or compares payroll end dates should test HasValue
    ''' first rather than treat the default as a loaded value.
    ''' </summary>
    Public Property fldPayRollEndDate As System.Nullable(Of Date)
    ''' <summary>
    ''' Arithmetic on a Nullable(Of Decimal) is lifted too. With a rate of 0.5, fldMileageRate * 120
    ''' gives 60.0. With no rate the same expression gives Nothing, not 0, and that Nothing carries
    ''' through any sum it joins. Apply GetValueOrDefault(0) first when a number is required.
    ''' </summary>
    Public Property fldMileageRate As System.Nullable(Of Decimal)
    ''' <summary>
    ''' Flags like this one have three states. If fldPrintInvoiceNumber Then runs only for True, and
    ''' Nothing acts as False there. If Not fldPrintInvoiceNumber Then also skips for Nothing,
    ''' because Not Nothing is still Nothing. Test HasValue when a missing setting needs its own
    ''' branch.
    ''' </summary>
    Public Property fldPrintInvoiceNumber As System.Nullable(Of Boolean)
    ''' <summary>
    ''' This is a Nullable(Of Short), separate from fldInvoiceDefaultTypeNew further down, which is
    ''' a Nullable(Of Integer) loaded from its own column. Both are copied on every load, and
    ''' nothing here keeps them in step, so reading one tells a caller nothing about the other.
    ''' </summary>
    Public Property fldInvoiceDefaultType As System.Nullable(Of Short)
    ''' <summary>
    ''' Text settings are Nothing when the column is NULL, which is not the same as an empty
    ''' string. Code that concatenates, trims or measures them must allow for both.
    ''' </summary>
    Public Property fldInvoiceDefaultHeaderParagraph As String
    ''' <summary>
    ''' The header, description and closing paragraphs are independent strings. Whether the header
    ''' and closing are used is set by the separate Nullable Boolean flags that follow. A non-empty
    ''' paragraph whose flag is False or Nothing is still loaded, but an If test on the flag reads
    ''' it as switched off.
    ''' </summary>
    Public Property fldInvoiceDefaultDescParagraph As String
    Public Property fldInvoiceDefaultClosingParagraph As String
    Public Property fldInvoiceDefaultUseHeader As System.Nullable(Of Boolean)
    Public Property fldInvoiceDefaultUseClosing As System.Nullable(Of Boolean)
    Public Property fldInvoiceDefaultUseLetterHead As System.Nullable(Of Boolean)
    Public Property fldInvoiceDefaultTotalLineDesc As String
    Public Property fldInvoiceDefaultToBePrinted As System.Nullable(Of Boolean)
    ''' <summary>
    ''' The starting invoice number is only loaded here; it is not incremented or checked against
    ''' any invoice. With no value, GetValueOrDefault returns 0.
    ''' </summary>
    Public Property fldInvoiceStartNumber As System.Nullable(Of Integer)
    ''' <summary>
    ''' The invoice default flags from here on are separate settings with three states each. A
    ''' caller that needs a firm on or off for each one must choose how Nothing maps, because the
    ''' load leaves Nothing as it is.
    ''' </summary>
    Public Property fldInvoiceDefaultShowSubtotal As System.Nullable(Of Boolean)
    Public Property fldInvoiceDefaultPrintAging As System.Nullable(Of Boolean)
    Public Property fldInvoiceDefaultPrintPrevBalancePayment As System.Nullable(Of Boolean)
    Public Property fldInvoiceDefaultIncludeExpense As System.Nullable(Of Boolean)
    Public Property fldInvoiceDefaultDiscountDesc As String
    Public Property fldInvoiceDefaultPrevBalanceDesc As String
    Public Property fldInvoiceDefaultPaymentDesc As String
    Public Property fldinvoiceDefaultBalanceDueDesc As String
    ''' <summary>
    ''' As with fldPayRollEndDate, a missing install date is Nothing, and GetValueOrDefault turns it
    ''' into Date.MinValue, which does not mark any real install.
    ''' </summary>
    Public Property fldInstallDate As System.Nullable(Of Date)
    Public Property fldPassword As String
    ''' <summary>
    ''' The first and second period beginnings are separate nullable Integers. Nothing here orders
    ''' them or checks their range. Code that builds periods from them must handle either one being
    ''' missing, and the second not following the first.
    ''' </summary>
    Public Property fldPeriod1stBegin As System.Nullable(Of Integer)
    Public Property fldPeriod2ndBegin As System.Nullable(Of Integer)
    Public Property fldInvoiceDblUnderline As System.Nullable(Of Boolean)
    Public Property fldInvoiceFontType As String
    ''' <summary>
    ''' An unset font size is Nothing. Code that builds a font from fldInvoiceFontType and
    ''' fldInvoiceFontSize needs a fallback for each, because either can be missing while the other
    ''' is set.
    ''' </summary>
    Public Property fldInvoiceFontSize As System.Nullable(Of Integer)
    Public Property fldInvoiceIncludeLine As System.Nullable(Of Boolean)
    ''' <summary>
    ''' Caption strings follow the text rule above. For example, when the caption is Nothing,
    ''' Len(fldUD1Caption) returns 0 but fldUD1Caption.Length throws NullReferenceException. Use Len
    ''' or String.IsNullOrEmpty to test whether a caption was entered.
    ''' </summary>
    Public Property fldUD1Caption As String
    Public Property fldUD2Caption As String
    Public Property fldUD3Caption As String
    Public Property fldUD4Caption As String
    Public Property fldIncludeCredits As System.Nullable(Of Boolean)
    Public Property fldMailingLabelFormat As System.Nullable(Of Integer)
    Public Property fldMailingLabelFont As System.Nullable(Of Integer)
    Public Property fldBillingOptions As System.Nullable(Of Integer)
    Public Property fldSupressPennies As System.Nullable(Of Boolean)
    ''' <summary>
    ''' Holds the Binary value from the column as loaded. It is Nothing when the column is NULL
    ''' or no row was found.
    ''' </summary>
    Public Property fldLetterHeadGraphic As System.Data.Linq.Binary
    ''' <summary>
    ''' This one is a Nullable(Of Integer), while fldInvoiceUseLetterheadGraphic below is a
    ''' Nullable(Of Boolean) loaded from a different column. They are not interchangeable: an If
    ''' test needs the Boolean, and the Integer must be compared with a number.
    ''' </summary>
    Public Property fldInvoiceDefaultUseLetterheadGraphic As System.Nullable(Of Integer)
    'INSERTED FROM tblMyCompanyInfo2 IN LINQ TO SQL REMODELING (the LINQ 2005 version wasn't broken!)2/20/08
    Public Property fldDefaultProjectDueDateTaskListOn As System.Nullable(Of Boolean)
    ''' <summary>
    ''' Each On, Value and Unit setting is copied on its own. Any one of them can be Nothing
    ''' while the others in its group are set, and nothing here checks that a group is complete.
    ''' </summary>
    Public Property fldDefaultProjectDueDateTaskListValue As System.Nullable(Of Short)
    ''' <summary>
    ''' Unit is a Nullable(Of Integer) while its Value partner above is a Nullable(Of Short), so
    ''' arithmetic that mixes the two widens to Integer.
    ''' </summary>
    Public Property fldDefaultProjectDueDateTaskListUnit As System.Nullable(Of Integer)
    Public Property fldDefaultProjecStatustNotUnprocessedTaskListOn As System.Nullable(Of Boolean)
    Public Property fldDefaultProjecStatustUnprocessedTaskListOn As System.Nullable(Of Boolean)
    Public Property fldDefaultProjecStatustUnprocessedTaskListValue As System.Nullable(Of Short)
    Public Property fldDefaultProjecStatustUnprocessedTaskListUnit As System.Nullable(Of Integer)
    Public Property fldDefaultProjectEstimateTaskListOn As System.Nullable(Of Boolean)
    Public Property fldDefaultProjectEstimateTaskListUnit As System.Nullable(Of Integer)
    Public Property fldDefaultProjectEstimateTaskListValue As System.Nullable(Of Short)
    ''' <summary>
    ''' Storage captions 1 to 5 are five independent properties, not an array, so code that works
    ''' through them must name each one.
    ''' </summary>
    Public Property fldStorageCaption1 As String
    Public Property fldStorageCaption2 As String
    Public Property fldStorageCaption3 As String
    Public Property fldStorageCaption4 As String
    Public Property fldStorageCaption5 As String
    ''' <summary>
    ''' This company type ID is a Nullable(Of Single). Comparing it with an Integer widens the
    ''' Integer to Single, so a stored 2 equals 2. A fractional stored value would never equal any
    ''' Integer key.
    ''' </summary>
    Public Property fldCompanyTypeID As System.Nullable(Of Single)
    ''' <summary>
    ''' The starting case number is only loaded. As with fldInvoiceStartNumber, it is neither
    ''' advanced nor validated here.
    ''' </summary>
    Public Property fldStartingCaseNumber As System.Nullable(Of Integer)
    Public Property fldInvoiceUseLetterheadGraphic As System.Nullable(Of Boolean)
    'MOVED OUT INVOICE TEXT FIELDS4/28/08 in tables, 5/1/08 In LINQ 
    Public Property fldSubtitle As String
    Public Property fldPurchasePassword As String
    ''' <summary>
    ''' This is stored as a String, not a Boolean or a number. Test it by text comparison, and allow
    ''' for Nothing when the column is NULL.
    ''' </summary>
    Public Property fldYearly As String
    Public Property fldinvoiceDefaultZeroAmountDesc As String
    Public Property fldInvoiceFirstPageFooter As String
    Public Property fldInvoiceBodyPageHeader As String
    Public Property fldInvoiceBodyPageFooter As String
    Public Property fldPurchasePackage As String
    ''' <summary>
    ''' The checksum is copied as stored. Nothing in this class computes or compares it, so loading
    ''' a company never verifies it.
    ''' </summary>
    Public Property fldCheckSum As System.Nullable(Of Integer)
    Public Property fldTimeCardNote As String
    Public Property fldInvoiceTotal As System.Nullable(Of Boolean)
    Public Property fldScheduleRecur As System.Nullable(Of Boolean)
    ''' <summary>
    ''' Recurrence uses a flag plus a value. The value is copied even when fldScheduleRecur is False
    ''' or Nothing, so read the flag first rather than taking a present value as proof that
    ''' recurrence is on.
    ''' </summary>
    Public Property fldScheduleRecurValue As System.Nullable(Of Integer)
    Public Property fldReoccurConfirmationLetter As System.Nullable(Of Boolean)
    Public Property fldScheduleReminderOn As System.Nullable(Of Boolean)
    Public Property fldSchedulePopup As System.Nullable(Of Boolean)
    Public Property fldScheduleReminderValue As System.Nullable(Of Integer)
    Public Property fldScheduleReminderUnit As System.Nullable(Of Integer)
    Public Property fldSchedulePersonal As System.Nullable(Of Boolean)
    Public Property fldSchedulePersonalContactID As System.Nullable(Of Integer)
    Public Property fldProjectDefaultStatusID As System.Nullable(Of Integer)
    Public Property fldInvoiceSplitProjects As System.Nullable(Of Boolean)
    Public Property fldTimeCardDecimals As System.Nullable(Of Integer)
    Public Property fldProjectRequire As System.Nullable(Of Boolean)
    Public Property fldInvoiceDefaultTotalLineDescExp As String
    Public Property fldInvoiceUnderlineTotal As System.Nullable(Of Boolean)
    Public Property fldInvoiceDefaultLongWorkCodes As System.Nullable(Of Boolean)
    Public Property fldAllowToDoToTC As System.Nullable(Of Boolean)
    Public Property fldAllowCallToTC As System.Nullable(Of Boolean)
    Public Property fldAllowScheduleToTC As System.Nullable(Of Boolean)
    ''' <summary>
    ''' The newer invoice type is a Nullable(Of Integer). It can hold values that
    ''' fldInvoiceDefaultType cannot: copying 40000 into the Short property throws
    ''' OverflowException. Check the range before moving a value from one to the other.
    ''' </summary>
    Public Property fldInvoiceDefaultTypeNew As System.Nullable(Of Integer)
    Public Property fldInvoiceDefaultLevelofDetail As System.Nullable(Of Integer)
    Public Property fldInvoiceDefaultPrintHours As System.Nullable(Of Boolean)
    Public Property fldInvoiceDefaultPrintRates As System.Nullable(Of Boolean)
    Public Property fldInvoiceDefaultPrintColumns As System.Nullable(Of Boolean)
    Public Property fldMileageDescription As String
    Public Property fldInvoicePreviousBalanceInterval As System.Nullable(Of Integer)
    Public Property fldInvoiceBalanceIntervalSwitch As System.Nullable(Of Integer)
    ''' <summary>
    ''' This holds a Nullable(Of Decimal) value, not a Boolean. Compare it with a number rather than
    ''' testing it as a flag.
    ''' </summary>
    Public Property fldTimeCardUseProjectRate As System.Nullable(Of Decimal)
    Public Property fldTimersIndividual As System.Nullable(Of Boolean)
    Public Property fldRestrictTimeEntry As System.Nullable(Of Boolean)
    ''' <summary>
    ''' This day count goes with fldRestrictTimeEntry. Like the other switch-and-value pairs, it is
    ''' loaded even when the switch is off or Nothing.
    ''' </summary>
    Public Property fldRestrictTimeEntryDays As System.Nullable(Of Integer)
    ''' <summary>
    ''' Custom labels 1 to 4 are declared here, but fldCustom5Label is declared much later. Code
    ''' that gathers all five labels must name the fifth separately.
    ''' </summary>
    Public Property fldCustom1Label As String
    Public Property fldCustom2Label As String
    Public Property fldCustom3Label As String
    Public Property fldCustom4Label As String
    Public Property fldLateChargeType As System.Nullable(Of Integer)
    ''' <summary>
    ''' The interest rate is a Nullable(Of Double), but the flat fee below is a Nullable(Of
    ''' Decimal). In VB a Decimal combined with a Double yields a Double, so fee + balance * rate
    ''' comes out as a Double and can lose cents, since for instance 0.1 has no exact Double form.
    ''' Convert the rate with CDec first when the result is money.
    ''' </summary>
    Public Property fldLateChargeInterestRate As System.Nullable(Of Double)
    Public Property fldLateChargeFlatFee As System.Nullable(Of Decimal)
    Public Property fldLateChargeEnable As System.Nullable(Of Boolean)
    Public Property fldLateChargeInterestOnInterest As System.Nullable(Of Boolean)
    Public Property fldLateChargeDescription As String
    Public Property fldLateChargeSummaryParagraph As String
    Public Property fldProjectRequireReceiveDate As System.Nullable(Of Boolean)
    Public Property fldInvoiceDefaultToBeEmailed As System.Nullable(Of Boolean)
    Public Property fldInvoiceDefaultEmailFormat As System.Nullable(Of Integer)
    Public Property fldRanExistingUserRights As System.Nullable(Of Boolean)
    Public Property fldInvoiceEmailSubject As String
    Public Property fldInvoiceEmailMessage As String
    Public Property fldDocumentManageFolders As System.Nullable(Of Boolean)
    ''' <summary>
    ''' This selection code is a Nullable(Of Short) and is copied as is, with no range check.
    ''' </summary>
    Public Property fldDocumentManageFoldersSelection As System.Nullable(Of Short)
    ''' <summary>
    ''' This path is stored as text. The load does not check that the folder exists or can be
    ''' reached, so a stale or empty path arrives unchanged.
    ''' </summary>
    Public Property fldDocumentManageFoldersPath As String
    Public Property fldInvoicePrintTimeCardNotes As System.Nullable(Of Boolean)
    Public Property fldInvoiceInlineExpenses As System.Nullable(Of Boolean)
    Public Property fldInvoicePrintWorkCodes As System.Nullable(Of Boolean)
    Public Property fldOffice As String
    Public Property fldDocManageInv As System.Nullable(Of Boolean)
    ''' <summary>
    ''' fldUD5Caption to fldUD8Caption continue the set begun by fldUD1Caption to fldUD4Caption, but
    ''' they are declared and loaded apart from it.
    ''' </summary>
    Public Property fldUD5Caption As String
    Public Property fldUD6Caption As String
    Public Property fldUD7Caption As String
    Public Property fldUD8Caption As String
    Public Property fldDocManageWordInv As System.Nullable(Of Boolean)
    Public Property fldDocManageEmailInv As System.Nullable(Of Boolean)
    ''' <summary>
    ''' This reprint setting is a Nullable(Of Short), unlike the Boolean document flags around it,
    ''' so compare it with a number.
    ''' </summary>
    Public Property fldDocManageInvReprint As System.Nullable(Of Short)
    Public Property fldUDOrganizerCaption As String
    Public Property fldUDPayrollCaption As String
    Public Property fldUDSalesCaption As String
    Public Property fldUDEstimateCaption As String
    Public Property fldUDAccountingCaption As String
    Public Property fldUDTaxCaption As String
    Public Property fldUDPersonalCaption As String
    Public Property fldUDMarketingCaption As String
    Public Property fldDocumentMoveFile As System.Nullable(Of Boolean)
    Public Property fldDocManageFileType As System.Nullable(Of Boolean)
    Public Property fldProjectUseStatusGroups As System.Nullable(Of Boolean)
    Public Property fldProjectRequireLocations As System.Nullable(Of Boolean)
    Public Property fldAgingToday As System.Nullable(Of Boolean)
    Public Property fldInvoicePrintAccountNumber As System.Nullable(Of Boolean)
    Public Property fldInvoiceAutoApportionFlatRate As System.Nullable(Of Boolean)
    Public Property fldInvoiceSupressReviewWatermark As System.Nullable(Of Boolean)
    Public Property fldInvoiceProtectFinal As System.Nullable(Of Boolean)
    Public Property fldProjectAllowMultipleStatuses As System.Nullable(Of Boolean)
    Public Property fldProjectEnforceStatusOrder As System.Nullable(Of Boolean)
    Public Property fldProjectCreateStatusGroups As System.Nullable(Of Boolean)
    ''' <summary>
    ''' The late-charge interval and its units are separate nullable Integers. One can be set
    ''' without the other, so compute a period only when both have HasValue.
    ''' </summary>
    Public Property fldLateChargeInterval As System.Nullable(Of Integer)
    Public Property fldLateChargeIntervalUnits As System.Nullable(Of Integer)
    Public Property fldConflictCheckText As String
    Public Property fldTimeCardShowCompletedProjects As System.Nullable(Of Boolean)
    Public Property fldQBMileageDescription As String
    Public Property fldQBDiscountDescription As String
    Public Property fldQBLateFeeDescription As String
    Public Property fldQBExportInvoices As System.Nullable(Of Boolean)
    Public Property fldQBSummaryInvDescription As String
    Public Property fldQBExpenseDescription As String
    Public Property fldProjectRequireDurations As System.Nullable(Of Boolean)
    Public Property fldDocumentRequireProject As System.Nullable(Of Boolean)
    Public Property fldDocumentRequireFileType As System.Nullable(Of Boolean)
    Public Property fldScheduleConfirmationCall As System.Nullable(Of Boolean)
    Public Property fldScheduleConfirmationValue As System.Nullable(Of Integer)
    Public Property fldScheduleConfirmationUnit As System.Nullable(Of Integer)
    Public Property fldScheduleConfirmationStaffID As System.Nullable(Of Integer)
    ''' <summary>
    ''' The default duration is split into hours and minutes. In minutes it is fldScheduleDurationHr
    ''' * 60 + fldScheduleDurationMin, so 1 and 30 give 90. The arithmetic is lifted, so if either
    ''' part is Nothing the whole expression is Nothing; the missing part does not count as 0.
    ''' </summary>
    Public Property fldScheduleDurationHr As System.Nullable(Of Integer)
    Public Property fldScheduleDurationMin As System.Nullable(Of Integer)
    ''' <summary>
    ''' Unlike the numeric ID settings, this ID is a String. It cannot be compared directly with an
    ''' Integer key, and it may be Nothing as well as empty.
    ''' </summary>
    Public Property fldScheduleTypeID As String
    Public Property fldProjectPopupValue As System.Nullable(Of Integer)
    Public Property fldProjectPopupUnit As System.Nullable(Of Integer)
    Public Property fldProjectStatusUnprocessedPopupOn As System.Nullable(Of Boolean)
    Public Property fldProjectStatusUnprocessedPopupUnit As System.Nullable(Of Integer)
    Public Property fldProjectStatusUnprocessedPopupValue As System.Nullable(Of Integer)
    Public Property fldProjectPopup As System.Nullable(Of Boolean)
    Public Property fldProjectEstimatePopupOn As System.Nullable(Of Boolean)
    Public Property fldProjectEstimatePopupUnit As System.Nullable(Of Integer)
    Public Property fldProjectEstimatePopupValue As System.Nullable(Of Integer)
    Public Property fldProjectStatusNotUnprocessedPopupOn As System.Nullable(Of Boolean)
    Public Property fldInvoicePrintAmounts As System.Nullable(Of Boolean)
    Public Property fldAddressLine3 As String
    Public Property fldCopyProjectNotes As System.Nullable(Of Boolean)
    Public Property fldDefaultAreaCode As String
    Public Property fldUseMyCompanyCityStateZipAsDefault As System.Nullable(Of Boolean)
    Public Property fldTimeCardClientsOnly As System.Nullable(Of Boolean)
    Public Property fldListManage21AllowQuickAdd As System.Nullable(Of Boolean)
    Public Property fldListManage22AllowQuickAdd As System.Nullable(Of Boolean)
    Public Property fldProjectEnableEstimates As System.Nullable(Of Boolean)
    Public Property fldBudgetUsesTimeCards As System.Nullable(Of Boolean)
    Public Property fldProjectActivityListYellow As System.Nullable(Of Boolean)
    Public Property fldProjectPopupReminderYellow As System.Nullable(Of Boolean)
    Public Property fldProjectActivityListRed As System.Nullable(Of Boolean)
    Public Property fldProjectPopupReminderRed As System.Nullable(Of Boolean)
    ''' <summary>
    ''' Threshold settings are Nullable(Of Double). A test such as hours &gt;
    ''' fldProjectActivityListYellowHour yields Nothing when the threshold is unset, and an If
    ''' treats that as False. So an unset threshold never fires, whether hours is 0 or 1000.
    ''' </summary>
    Public Property fldProjectActivityListYellowHour As System.Nullable(Of Double)
    Public Property fldProjectActivityListYellowCost As System.Nullable(Of Double)
    Public Property fldProjectActivityListYellowPrice As System.Nullable(Of Double)
    Public Property fldProjectPopupReminderYellowHour As System.Nullable(Of Double)
    Public Property fldProjectPopupReminderYellowCost As System.Nullable(Of Double)
    Public Property fldProjectPopupReminderYellowPrice As System.Nullable(Of Double)
    Public Property fldProjectActivityListRedHour As System.Nullable(Of Double)
    Public Property fldProjectActivityListRedCost As System.Nullable(Of Double)
    Public Property fldProjectActivityListRedPrice As System.Nullable(Of Double)
    Public Property fldProjectPopUpReminderRedHour As System.Nullable(Of Double)
    Public Property fldProjectPopUpReminderRedCost As System.Nullable(Of Double)
    Public Property fldProjectPopUpReminderRedPrice As System.Nullable(Of Double)
    ''' <summary>
    ''' Account list IDs such as this one and fldDepositToAccountListID are Strings kept exactly as
    ''' stored. Nothing here looks them up or confirms that they exist.
    ''' </summary>
    Public Property fldAPAccountRefListID As String
    Public Property fldScheduleFilterSubjects As System.Nullable(Of Boolean)
    Public Property fldScheduleFilterWorkCodes As System.Nullable(Of Boolean)
    Public Property fldDocumentAutoCreateFolders As System.Nullable(Of Boolean)
    ''' <summary>
    ''' The archive intervals in months and in years are separate columns. Either, both or neither
    ''' may be set, and nothing here combines them.
    ''' </summary>
    Public Property fldDocumentArchiveMonthInterval As System.Nullable(Of Integer)
    Public Property fldDocumentArchiveYearInterval As System.Nullable(Of Integer)
    ''' <summary>
    ''' This percentage is a Nullable(Of Single), which keeps about seven significant digits. A
    ''' stored 8.1 reads back as the nearest Single, not exactly 8.1. Convert it with CDec before
    ''' using it in money arithmetic, and round the result.
    ''' </summary>
    Public Property fldSalesTaxPercentage As System.Nullable(Of Single)
    Public Property fldSalesTaxExpenseCode As System.Nullable(Of Integer)
    Public Property fldBeginningDate As System.Nullable(Of Date)
    Public Property fldDepositToAccountListID As String
    Public Property fldAllowProjectToTC As System.Nullable(Of Boolean)
    Public Property fldAllowStatusToTC As System.Nullable(Of Boolean)
    Public Property fldAudit As String
    Public Property fldApportionBehavior As System.Nullable(Of Integer)
    Public Property fldCustom5Label As String
    Public Property fldEmailSendType As System.Nullable(Of Integer)
    ''' <summary>
    ''' The mail server settings are plain strings as stored. Each may be Nothing on its own, so
    ''' code that builds a connection from them must check every one, not just the server name.
    ''' </summary>
    Public Property fldEmailSMTPServer As String
    Public Property fldEmailSMTPAccount As String
    Public Property fldEmailSMTPPassword As String
    Public Property fldEmailSMTPMailFrom As String
    ''' <summary>
    ''' This authentication type is an Integer code, copied without being mapped to any enumeration.
    ''' </summary>
    Public Property fldEmailSMTPAuthenticationType As System.Nullable(Of Integer)
    Public Property fldEmailCorrectSetup As System.Nullable(Of Boolean)
    ''' <summary>
    ''' The enable flag and the two counts are loaded independently, so the counts can hold values
    ''' while fldAGANEnable is False or Nothing.
    ''' </summary>
    Public Property fldAGANEnable As System.Nullable(Of Boolean)
    Public Property fldAGANLetters As System.Nullable(Of Integer)
    Public Property fldAGANNumbers As System.Nullable(Of Integer)
    ''' <summary>
    ''' Not nullable, like fldCompanyID. It stays 0 after a load that found no joined row.
    ''' </summary>
    Public Property fldMyCompanyInfo2ID As Integer
    ''' <summary>
    ''' The join is inner, so the second-table settings and the first-table settings above are
    ''' either both filled or both left at their defaults. A loaded object never has one group
    ''' without the other.
    ''' </summary>
    Public Property fldQBARAccountListID As String
    Public Property fldListManage33AllowQuickAdd As System.Nullable(Of Boolean)
    ''' <summary>
    ''' fldPortalID, fldPortalAliasID and the alias text in fldPortalAlias are three separate
    ''' columns. The load does not check that they agree.
    ''' </summary>
    Public Property fldPortalID As System.Nullable(Of Integer)
    Public Property fldSendEmailReminders As System.Nullable(Of Boolean)
    Public Property fldEmailOpening As String
    Public Property fldEmailClosing As String
    Public Property fldEmailReminderSubject As String
    ''' <summary>
    ''' This is held as one String. The class does not split or parse it, so whoever reads it must
    ''' handle whatever separator the stored text uses.
    ''' </summary>
    Public Property fldConfirmationCallAppointmentTypes As String
    Public Property fldSchedulePopupValue As System.Nullable(Of Integer)
    Public Property fldSchedulePopupUnit As System.Nullable(Of Integer)
    Public Property fldEmailReminderScheduleTypes As String
    ''' <summary>
    ''' Each delivery alert level is a Nullable(Of Integer) for one list and level. An unset level
    ''' compares as Nothing, which an If treats as False.
    ''' </summary>
    Public Property fldActivityListDeliveryYellowAlert As System.Nullable(Of Integer)
    Public Property fldActivityListDeliveryRedAlert As System.Nullable(Of Integer)
    Public Property fldReminderDeliveryYellowAlert As System.Nullable(Of Integer)
    Public Property fldReminderDeliveryRedAlert As System.Nullable(Of Integer)
    ''' <summary>
    ''' The excluded contact IDs are one String, not a list of Integers. Any test of whether a
    ''' contact is excluded must parse it and handle Nothing as well as an empty string.
    ''' </summary>
    Public Property fldScheduleExcludedContactIDs As String
    Public Property fldSchedulePostStatus As System.Nullable(Of Boolean)
    Public Property fldInvoiceDefaultIncludeExpenseNotes As System.Nullable(Of Boolean)
    Public Property fldInvoiceSuppressPaidInFullWatermark As System.Nullable(Of Boolean)
    Public Property fldPortalAliasID As System.Nullable(Of Integer)
    Public Property fldPortalAlias As String
    Public Property fldReviewActivityListOn As System.Nullable(Of Boolean)
    Public Property fldReviewActivityListUnit As System.Nullable(Of Integer)
    Public Property fldReviewActivityListValue As System.Nullable(Of Integer)
    Public Property fldReviewPopupOn As System.Nullable(Of Boolean)
    Public Property fldReviewPopupUnit As System.Nullable(Of Integer)
    Public Property fldReviewPopupValue As System.Nullable(Of Integer)
    Public Property fldAllowReviewToTC As System.Nullable(Of Boolean)
    Public Property fldAutoCreateProjectStatusOnReceived As System.Nullable(Of Boolean)
    Public Property fldAutoCreateProjectReceivedOnStatus As System.Nullable(Of Boolean)
    Public Property fldCopyBudgetInfo As System.Nullable(Of Boolean)
    Public Property fldAutoFillStatusBegin As System.Nullable(Of Boolean)
    Private _SSMA_TimeStamp As System.Data.Linq.Binary
    ''' <summary>
    ''' The delinquency limits pair a day count with a Nullable(Of Decimal) amount. Either may be
    ''' unset while the other holds a value.
    ''' </summary>
    Public Property fldDelinquencyDays As System.Nullable(Of Integer)
    Public Property fldDelinquencyDollars As System.Nullable(Of Decimal)
    Public Property fldQBCompanyPath As String
    Public Property fldQBPayrollAccount As String
    ''' <summary>
    ''' The template directory is a path string, loaded without any check that it exists.
    ''' </summary>
    Public Property fldTemplateDirectory As String
    Public Property fldUserAutoUpdate As System.Nullable(Of Boolean)
    Public Property fldFinishedQBTutorial As System.Nullable(Of Boolean)
    ''' <summary>
    ''' These last settings follow the same nullable and String rules as the fld-prefixed ones: the
    ''' flag has three states and the texts may be Nothing.
    ''' </summary>
    Public Property SendDropFolderPIN As System.Nullable(Of Boolean)
    Public Property DropFolderNewFileEmail As String
    Public Property MyDropFolderName As String
    Public Property DropFolderNewFileSubject As String
    Public Property dFID As String
    Public Property DropFolderUsesOutlook As System.Nullable(Of Boolean)

    ''' <summary>
    ''' Loads the settings for CompanyID. An unknown ID does not make this fail. When no row
    ''' matches, every property keeps its default: fldCompanyID and fldMyCompanyInfo2ID read 0,
    ''' strings read Nothing, and nullable values have no value. Comparing fldCompanyID with the
    ''' requested ID tells a loaded company from a missing one, unless the requested ID is
    ''' itself 0. Database errors are raised from this constructor when the For Each runs the
    ''' query, not when the data context is created.
    ''' </summary>
    Sub New(ByVal CompanyID As Integer)
        'GET THE DATA
        Dim OfficeToolsDB As New OfficeToolsDataContext(Utility.GetSQLConnectionString)



        ' The query is deferred, so nothing reaches the server until the For Each below
        ' enumerates it. The join is an inner join on fldCompanyID. A company with a
        ' tblMyCompanyInfos row but no tblMyCompanyInfo2s row therefore yields no rows at all,
        ' and none of its first-table settings are loaded either. The Where tests only the
        ' first table; the second table's company ID is matched through the join condition.
        Dim CompanyInfos = _
       From Info1 In OfficeToolsDB.tblMyCompanyInfos
       Where Info1.fldCompanyID = CompanyID
       Join Info2 In OfficeToolsDB.tblMyCompanyInfo2s On Info1.fldCompanyID Equals Info2.fldCompanyID

        ' Each result is an anonymous pair whose members Info1 and Info2 take their names from
        ' the range variables in the query. If the second table holds more than one row for
        ' the company, the join returns one result per such row. Each pass overwrites every
        ' property, so the last row enumerated wins. There is no Order By, so the database
        ' decides which row that is. If no rows come back, the body never runs.
        For Each Info In CompanyInfos
            'MAP THE FIELDS WITH EXPLICIT MAPPING
            With Me
                ' Here this equals the CompanyID argument because of the Where clause. It
                ' stays 0 only when nothing was loaded.
                .fldCompanyID = Info.Info1.fldCompanyID
                ' Each line copies one column from the first-table row into the property of the
                ' same name. No trimming, defaulting or conversion is written here, so each value
                ' is exactly what the data context read.
                .fldCompanyName = Info.Info1.fldCompanyName
                .fldAddressLine1 = Info.Info1.fldAddressLine1
                .fldAddressLine2 = Info.Info1.fldAddressLine2
                .fldCity = Info.Info1.fldCity
                .fldState = Info.Info1.fldState
                .fldZip = Info.Info1.fldZip
                .fldVoicePhone1 = Info.Info1.fldVoicePhone1
                .fldVoicePhone2 = Info.Info1.fldVoicePhone2
                .fldFaxPhone = Info.Info1.fldFaxPhone
                ' Nullable columns arrive as Nullable values, so a NULL stays Nothing here rather
                ' than becoming 0 or False, and the property keeps that state.
                .fldPeriodEndingWeekDay = Info.Info1.fldPeriodEndingWeekDay
                .fldPayPeriodID = Info.Info1.fldPayPeriodID
                .fldPayRollEndDate = Info.Info1.fldPayRollEndDate
                .fldMileageRate = Info.Info1.fldMileageRate
                .fldPrintInvoiceNumber = Info.Info1.fldPrintInvoiceNumber
                .fldInvoiceDefaultType = Info.Info1.fldInvoiceDefaultType
                .fldInvoiceDefaultHeaderParagraph = Info.Info1.fldInvoiceDefaultHeaderParagraph
                .fldInvoiceDefaultDescParagraph = Info.Info1.fldInvoiceDefaultDescParagraph
                .fldInvoiceDefaultClosingParagraph = Info.Info1.fldInvoiceDefaultClosingParagraph
                .fldInvoiceDefaultUseHeader = Info.Info1.fldInvoiceDefaultUseHeader
                .fldInvoiceDefaultUseClosing = Info.Info1.fldInvoiceDefaultUseClosing
                .fldInvoiceDefaultUseLetterHead = Info.Info1.fldInvoiceDefaultUseLetterHead
                .fldInvoiceDefaultTotalLineDesc = Info.Info1.fldInvoiceDefaultTotalLineDesc
                .fldInvoiceDefaultToBePrinted = Info.Info1.fldInvoiceDefaultToBePrinted
                .fldInvoiceStartNumber = Info.Info1.fldInvoiceStartNumber
                .fldInvoiceDefaultShowSubtotal = Info.Info1.fldInvoiceDefaultShowSubtotal
                .fldInvoiceDefaultPrintAging = Info.Info1.fldInvoiceDefaultPrintAging
                .fldInvoiceDefaultPrintPrevBalancePayment = Info.Info1.fldInvoiceDefaultPrintPrevBalancePayment
                .fldInvoiceDefaultIncludeExpense = Info.Info1.fldInvoiceDefaultIncludeExpense
                .fldInvoiceDefaultDiscountDesc = Info.Info1.fldInvoiceDefaultDiscountDesc
                .fldInvoiceDefaultPrevBalanceDesc = Info.Info1.fldInvoiceDefaultPrevBalanceDesc
                .fldInvoiceDefaultPaymentDesc = Info.Info1.fldInvoiceDefaultPaymentDesc
                .fldinvoiceDefaultBalanceDueDesc = Info.Info1.fldinvoiceDefaultBalanceDueDesc
                .fldInstallDate = Info.Info1.fldInstallDate
                .fldPassword = Info.Info1.fldPassword
                .fldPeriod1stBegin = Info.Info1.fldPeriod1stBegin
                .fldPeriod2ndBegin = Info.Info1.fldPeriod2ndBegin
                .fldInvoiceDblUnderline = Info.Info1.fldInvoiceDblUnderline
                .fldInvoiceFontType = Info.Info1.fldInvoiceFontType
                .fldInvoiceFontSize = Info.Info1.fldInvoiceFontSize
                .fldInvoiceIncludeLine = Info.Info1.fldInvoiceIncludeLine
                .fldUD1Caption = Info.Info1.fldUD1Caption
                .fldUD2Caption = Info.Info1.fldUD2Caption
                .fldUD3Caption = Info.Info1.fldUD3Caption
                .fldUD4Caption = Info.Info1.fldUD4Caption
                .fldIncludeCredits = Info.Info1.fldIncludeCredits
                .fldMailingLabelFormat = Info.Info1.fldMailingLabelFormat
                .fldMailingLabelFont = Info.Info1.fldMailingLabelFont
                .fldBillingOptions = Info.Info1.fldBillingOptions
                .fldSupressPennies = Info.Info1.fldSupressPennies
                ' Binary is a reference type, so this assignment makes the property refer to the
                ' same Binary instance the loaded row holds. A NULL column leaves it Nothing.
                .fldLetterHeadGraphic = Info.Info1.fldLetterHeadGraphic
                .fldInvoiceDefaultUseLetterheadGraphic = Info.Info1.fldInvoiceDefaultUseLetterheadGraphic
                'INSERTED FROM tblMyCompanyInfo2 IN LINQ TO SQL REMODELING (the LINQ 2005 version wasn't broken!)2/20/08
                .fldDefaultProjectDueDateTaskListOn = Info.Info1.fldDefaultProjectDueDateTaskListOn
                ' Despite the heading above, these lines and everything down to fldAGANNumbers
                ' read Info.Info1. They come from the first table, so a column change for any of
                ' them belongs to that table.
                .fldDefaultProjectDueDateTaskListValue = Info.Info1.fldDefaultProjectDueDateTaskListValue
                .fldDefaultProjectDueDateTaskListUnit = Info.Info1.fldDefaultProjectDueDateTaskListUnit
                .fldDefaultProjecStatustNotUnprocessedTaskListOn = Info.Info1.fldDefaultProjecStatustNotUnprocessedTaskListOn
                .fldDefaultProjecStatustUnprocessedTaskListOn = Info.Info1.fldDefaultProjecStatustUnprocessedTaskListOn
                .fldDefaultProjecStatustUnprocessedTaskListValue = Info.Info1.fldDefaultProjecStatustUnprocessedTaskListValue
                .fldDefaultProjecStatustUnprocessedTaskListUnit = Info.Info1.fldDefaultProjecStatustUnprocessedTaskListUnit
                .fldDefaultProjectEstimateTaskListOn = Info.Info1.fldDefaultProjectEstimateTaskListOn
                ' Value is set before Unit here, the reverse of the declaration order. The order
                ' has no effect, because each assignment stands alone.
                .fldDefaultProjectEstimateTaskListValue = Info.Info1.fldDefaultProjectEstimateTaskListValue
                .fldDefaultProjectEstimateTaskListUnit = Info.Info1.fldDefaultProjectEstimateTaskListUnit
                .fldStorageCaption1 = Info.Info1.fldStorageCaption1
                .fldStorageCaption2 = Info.Info1.fldStorageCaption2
                .fldStorageCaption3 = Info.Info1.fldStorageCaption3
                .fldStorageCaption4 = Info.Info1.fldStorageCaption4
                .fldStorageCaption5 = Info.Info1.fldStorageCaption5
                .fldCompanyTypeID = Info.Info1.fldCompanyTypeID
                .fldStartingCaseNumber = Info.Info1.fldStartingCaseNumber
                .fldInvoiceUseLetterheadGraphic = Info.Info1.fldInvoiceUseLetterheadGraphic
                'MOVED OUT INVOICE TEXT FIELDS4/28/08 in tables, 5/1/08 In LINQ 
                .fldSubtitle = Info.Info1.fldSubtitle
                .fldPurchasePassword = Info.Info1.fldPurchasePassword
                .fldYearly = Info.Info1.fldYearly
                .fldinvoiceDefaultZeroAmountDesc = Info.Info1.fldinvoiceDefaultZeroAmountDesc
                .fldInvoiceFirstPageFooter = Info.Info1.fldInvoiceFirstPageFooter
                .fldInvoiceBodyPageHeader = Info.Info1.fldInvoiceBodyPageHeader
                .fldInvoiceBodyPageFooter = Info.Info1.fldInvoiceBodyPageFooter
                .fldInvoiceBodyPageFooter = Info.Info1.fldInvoiceBodyPageFooter
                .fldCheckSum = Info.Info1.fldCheckSum
                .fldTimeCardNote = Info.Info1.fldTimeCardNote
                .fldInvoiceTotal = Info.Info1.fldInvoiceTotal
                .fldScheduleRecur = Info.Info1.fldScheduleRecur
                .fldScheduleRecurValue = Info.Info1.fldScheduleRecurValue
                .fldReoccurConfirmationLetter = Info.Info1.fldReoccurConfirmationLetter
                .fldScheduleReminderOn = Info.Info1.fldScheduleReminderOn
                .fldSchedulePopup = Info.Info1.fldSchedulePopup
                ' Reminder Value and Unit are copied from two separate columns. A row with only
                ' one of them set produces a half-filled pair here.
                .fldScheduleReminderValue = Info.Info1.fldScheduleReminderValue
                .fldScheduleReminderUnit = Info.Info1.fldScheduleReminderUnit
                .fldSchedulePersonal = Info.Info1.fldSchedulePersonal
                .fldSchedulePersonalContactID = Info.Info1.fldSchedulePersonalContactID
                .fldProjectDefaultStatusID = Info.Info1.fldProjectDefaultStatusID
                .fldInvoiceSplitProjects = Info.Info1.fldInvoiceSplitProjects
                .fldTimeCardDecimals = Info.Info1.fldTimeCardDecimals
                .fldProjectRequire = Info.Info1.fldProjectRequire
                .fldInvoiceDefaultTotalLineDescExp = Info.Info1.fldInvoiceDefaultTotalLineDescExp
                .fldInvoiceUnderlineTotal = Info.Info1.fldInvoiceUnderlineTotal
                .fldInvoiceDefaultLongWorkCodes = Info.Info1.fldInvoiceDefaultLongWorkCodes
                .fldAllowToDoToTC = Info.Info1.fldAllowToDoToTC
                .fldAllowCallToTC = Info.Info1.fldAllowCallToTC
                .fldAllowScheduleToTC = Info.Info1.fldAllowScheduleToTC
                .fldInvoiceDefaultTypeNew = Info.Info1.fldInvoiceDefaultTypeNew
                .fldInvoiceDefaultLevelofDetail = Info.Info1.fldInvoiceDefaultLevelofDetail
                .fldInvoiceDefaultPrintHours = Info.Info1.fldInvoiceDefaultPrintHours
                .fldInvoiceDefaultPrintRates = Info.Info1.fldInvoiceDefaultPrintRates
                .fldInvoiceDefaultPrintColumns = Info.Info1.fldInvoiceDefaultPrintColumns
                .fldMileageDescription = Info.Info1.fldMileageDescription
                .fldInvoicePreviousBalanceInterval = Info.Info1.fldInvoicePreviousBalanceInterval
                .fldInvoiceBalanceIntervalSwitch = Info.Info1.fldInvoiceBalanceIntervalSwitch
                .fldTimeCardUseProjectRate = Info.Info1.fldTimeCardUseProjectRate
                .fldTimersIndividual = Info.Info1.fldTimersIndividual
                .fldRestrictTimeEntry = Info.Info1.fldRestrictTimeEntry
                .fldRestrictTimeEntryDays = Info.Info1.fldRestrictTimeEntryDays
                .fldCustom1Label = Info.Info1.fldCustom1Label
                .fldCustom2Label = Info.Info1.fldCustom2Label
                .fldCustom3Label = Info.Info1.fldCustom3Label
                .fldCustom4Label = Info.Info1.fldCustom4Label
                .fldLateChargeType = Info.Info1.fldLateChargeType
                ' The rate and the fee keep their different column types, Double and Decimal, and
                ' no conversion happens at the copy.
                .fldLateChargeInterestRate = Info.Info1.fldLateChargeInterestRate
                .fldLateChargeFlatFee = Info.Info1.fldLateChargeFlatFee
                .fldLateChargeEnable = Info.Info1.fldLateChargeEnable
                .fldLateChargeInterestOnInterest = Info.Info1.fldLateChargeInterestOnInterest
                .fldLateChargeDescription = Info.Info1.fldLateChargeDescription
                .fldLateChargeSummaryParagraph = Info.Info1.fldLateChargeSummaryParagraph
                .fldProjectRequireReceiveDate = Info.Info1.fldProjectRequireReceiveDate
                .fldInvoiceDefaultToBeEmailed = Info.Info1.fldInvoiceDefaultToBeEmailed
                .fldInvoiceDefaultEmailFormat = Info.Info1.fldInvoiceDefaultEmailFormat
                .fldRanExistingUserRights = Info.Info1.fldRanExistingUserRights
                .fldInvoiceEmailSubject = Info.Info1.fldInvoiceEmailSubject
                .fldInvoiceEmailMessage = Info.Info1.fldInvoiceEmailMessage
                .fldDocumentManageFolders = Info.Info1.fldDocumentManageFolders
                .fldDocumentManageFoldersSelection = Info.Info1.fldDocumentManageFoldersSelection
                .fldDocumentManageFoldersPath = Info.Info1.fldDocumentManageFoldersPath
                .fldInvoicePrintTimeCardNotes = Info.Info1.fldInvoicePrintTimeCardNotes
                .fldInvoiceInlineExpenses = Info.Info1.fldInvoiceInlineExpenses
                .fldInvoicePrintWorkCodes = Info.Info1.fldInvoicePrintWorkCodes
                .fldOffice = Info.Info1.fldOffice
                .fldDocManageInv = Info.Info1.fldDocManageInv
                .fldUD5Caption = Info.Info1.fldUD5Caption
                .fldUD6Caption = Info.Info1.fldUD6Caption
                .fldUD7Caption = Info.Info1.fldUD7Caption
                .fldUD8Caption = Info.Info1.fldUD8Caption
                .fldDocManageWordInv = Info.Info1.fldDocManageWordInv
                .fldDocManageEmailInv = Info.Info1.fldDocManageEmailInv
                .fldDocManageInvReprint = Info.Info1.fldDocManageInvReprint
                .fldUDOrganizerCaption = Info.Info1.fldUDOrganizerCaption
                .fldUDPayrollCaption = Info.Info1.fldUDPayrollCaption
                .fldUDSalesCaption = Info.Info1.fldUDSalesCaption
                .fldUDEstimateCaption = Info.Info1.fldUDEstimateCaption
                .fldUDAccountingCaption = Info.Info1.fldUDAccountingCaption
                .fldUDTaxCaption = Info.Info1.fldUDTaxCaption
                .fldUDPersonalCaption = Info.Info1.fldUDPersonalCaption
                .fldUDMarketingCaption = Info.Info1.fldUDMarketingCaption
                .fldDocumentMoveFile = Info.Info1.fldDocumentMoveFile
                .fldDocManageFileType = Info.Info1.fldDocManageFileType
                .fldProjectUseStatusGroups = Info.Info1.fldProjectUseStatusGroups
                .fldProjectRequireLocations = Info.Info1.fldProjectRequireLocations
                .fldAgingToday = Info.Info1.fldAgingToday
                .fldInvoicePrintAccountNumber = Info.Info1.fldInvoicePrintAccountNumber
                .fldInvoiceAutoApportionFlatRate = Info.Info1.fldInvoiceAutoApportionFlatRate
                .fldInvoiceSupressReviewWatermark = Info.Info1.fldInvoiceSupressReviewWatermark
                .fldInvoiceProtectFinal = Info.Info1.fldInvoiceProtectFinal
                .fldProjectAllowMultipleStatuses = Info.Info1.fldProjectAllowMultipleStatuses
                .fldProjectEnforceStatusOrder = Info.Info1.fldProjectEnforceStatusOrder
                .fldProjectCreateStatusGroups = Info.Info1.fldProjectCreateStatusGroups
                .fldLateChargeInterval = Info.Info1.fldLateChargeInterval
                .fldLateChargeIntervalUnits = Info.Info1.fldLateChargeIntervalUnits
                .fldConflictCheckText = Info.Info1.fldConflictCheckText
                .fldTimeCardShowCompletedProjects = Info.Info1.fldTimeCardShowCompletedProjects
                .fldQBMileageDescription = Info.Info1.fldQBMileageDescription
                .fldQBDiscountDescription = Info.Info1.fldQBDiscountDescription
                .fldQBLateFeeDescription = Info.Info1.fldQBLateFeeDescription
                .fldQBExportInvoices = Info.Info1.fldQBExportInvoices
                .fldQBSummaryInvDescription = Info.Info1.fldQBSummaryInvDescription
                .fldQBExpenseDescription = Info.Info1.fldQBExpenseDescription
                .fldProjectRequireDurations = Info.Info1.fldProjectRequireDurations
                .fldDocumentRequireProject = Info.Info1.fldDocumentRequireProject
                .fldDocumentRequireFileType = Info.Info1.fldDocumentRequireFileType
                .fldScheduleConfirmationCall = Info.Info1.fldScheduleConfirmationCall
                .fldScheduleConfirmationValue = Info.Info1.fldScheduleConfirmationValue
                .fldScheduleConfirmationUnit = Info.Info1.fldScheduleConfirmationUnit
                .fldScheduleConfirmationStaffID = Info.Info1.fldScheduleConfirmationStaffID
                ' Hours and minutes are copied as stored. Nothing turns a minute value of 60 or
                ' more into hours, so 0 and 90 stay 0 and 90 rather than becoming 1 and 30.
                .fldScheduleDurationHr = Info.Info1.fldScheduleDurationHr
                .fldScheduleDurationMin = Info.Info1.fldScheduleDurationMin
                .fldScheduleTypeID = Info.Info1.fldScheduleTypeID
                .fldProjectPopupValue = Info.Info1.fldProjectPopupValue
                .fldProjectPopupUnit = Info.Info1.fldProjectPopupUnit
                .fldProjectStatusUnprocessedPopupOn = Info.Info1.fldProjectStatusUnprocessedPopupOn
                .fldProjectStatusUnprocessedPopupUnit = Info.Info1.fldProjectStatusUnprocessedPopupUnit
                .fldProjectStatusUnprocessedPopupValue = Info.Info1.fldProjectStatusUnprocessedPopupValue
                .fldProjectPopup = Info.Info1.fldProjectPopup
                .fldProjectEstimatePopupOn = Info.Info1.fldProjectEstimatePopupOn
                .fldProjectEstimatePopupUnit = Info.Info1.fldProjectEstimatePopupUnit
                .fldProjectEstimatePopupValue = Info.Info1.fldProjectEstimatePopupValue
                .fldProjectStatusNotUnprocessedPopupOn = Info.Info1.fldProjectStatusNotUnprocessedPopupOn
                .fldInvoicePrintAmounts = Info.Info1.fldInvoicePrintAmounts
                .fldAddressLine3 = Info.Info1.fldAddressLine3
                .fldCopyProjectNotes = Info.Info1.fldCopyProjectNotes
                .fldDefaultAreaCode = Info.Info1.fldDefaultAreaCode

                .fldUseMyCompanyCityStateZipAsDefault = Info.Info1.fldUseMyCompanyCityStateZipAsDefault
                .fldTimeCardClientsOnly = Info.Info1.fldTimeCardClientsOnly
                .fldListManage21AllowQuickAdd = Info.Info1.fldListManage21AllowQuickAdd
                .fldListManage22AllowQuickAdd = Info.Info1.fldListManage22AllowQuickAdd
                .fldProjectEnableEstimates = Info.Info1.fldProjectEnableEstimates
                .fldBudgetUsesTimeCards = Info.Info1.fldBudgetUsesTimeCards
                .fldProjectActivityListYellow = Info.Info1.fldProjectActivityListYellow
                .fldProjectPopupReminderYellow = Info.Info1.fldProjectPopupReminderYellow
                .fldProjectActivityListRed = Info.Info1.fldProjectActivityListRed
                .fldProjectPopupReminderRed = Info.Info1.fldProjectPopupReminderRed
                .fldProjectActivityListYellowHour = Info.Info1.fldProjectActivityListYellowHour
                .fldProjectActivityListYellowCost = Info.Info1.fldProjectActivityListYellowCost
                .fldProjectActivityListYellowPrice = Info.Info1.fldProjectActivityListYellowPrice
                .fldProjectPopupReminderYellowHour = Info.Info1.fldProjectPopupReminderYellowHour
                .fldProjectPopupReminderYellowCost = Info.Info1.fldProjectPopupReminderYellowCost
                .fldProjectPopupReminderYellowPrice = Info.Info1.fldProjectPopupReminderYellowPrice
                .fldProjectActivityListRedHour = Info.Info1.fldProjectActivityListRedHour
                .fldProjectActivityListRedCost = Info.Info1.fldProjectActivityListRedCost
                .fldProjectActivityListRedPrice = Info.Info1.fldProjectActivityListRedPrice
                .fldProjectPopUpReminderRedHour = Info.Info1.fldProjectPopUpReminderRedHour
                .fldProjectPopUpReminderRedCost = Info.Info1.fldProjectPopUpReminderRedCost
                .fldProjectPopUpReminderRedPrice = Info.Info1.fldProjectPopUpReminderRedPrice
                .fldAPAccountRefListID = Info.Info1.fldAPAccountRefListID
                .fldScheduleFilterSubjects = Info.Info1.fldScheduleFilterSubjects
                .fldScheduleFilterWorkCodes = Info.Info1.fldScheduleFilterWorkCodes
                .fldDocumentAutoCreateFolders = Info.Info1.fldDocumentAutoCreateFolders
                .fldDocumentArchiveMonthInterval = Info.Info1.fldDocumentArchiveMonthInterval
                .fldDocumentArchiveYearInterval = Info.Info1.fldDocumentArchiveYearInterval
                ' The Single value is copied unchanged; no rounding or conversion to Decimal
                ' happens at load time.
                .fldSalesTaxPercentage = Info.Info1.fldSalesTaxPercentage
                .fldSalesTaxExpenseCode = Info.Info1.fldSalesTaxExpenseCode
                .fldBeginningDate = Info.Info1.fldBeginningDate
                .fldDepositToAccountListID = Info.Info1.fldDepositToAccountListID
                .fldAllowProjectToTC = Info.Info1.fldAllowProjectToTC
                .fldAllowStatusToTC = Info.Info1.fldAllowStatusToTC
                .fldAudit = Info.Info1.fldAudit
                .fldApportionBehavior = Info.Info1.fldApportionBehavior
                .fldCustom5Label = Info.Info1.fldCustom5Label
                .fldEmailSendType = Info.Info1.fldEmailSendType
                .fldEmailSMTPServer = Info.Info1.fldEmailSMTPServer
                .fldEmailSMTPAccount = Info.Info1.fldEmailSMTPAccount
                .fldEmailSMTPPassword = Info.Info1.fldEmailSMTPPassword
                .fldEmailSMTPMailFrom = Info.Info1.fldEmailSMTPMailFrom
                .fldEmailSMTPAuthenticationType = Info.Info1.fldEmailSMTPAuthenticationType
                .fldEmailCorrectSetup = Info.Info1.fldEmailCorrectSetup
                .fldAGANEnable = Info.Info1.fldAGANEnable
                .fldAGANLetters = Info.Info1.fldAGANLetters
                .fldAGANNumbers = Info.Info1.fldAGANNumbers
                'NEW INSERTS FROM tblMyCompanyInfo2 AND tblMyCompanyInfo2s4/2/09
                .fldMyCompanyInfo2ID = Info.Info2.fldMyCompanyInfo2ID
                ' Every assignment from here down reads Info.Info2. When the first table has one
                ' row for the company, its values repeat in every joined result, so only these
                ' Info2 values can differ from one pass of the loop to the next.
                .fldQBARAccountListID = Info.Info2.fldQBARAccountListID
                .fldListManage33AllowQuickAdd = Info.Info2.fldListManage33AllowQuickAdd
                .fldPortalID = Info.Info2.fldPortalID
                .fldSendEmailReminders = Info.Info2.fldSendEmailReminders
                .fldEmailOpening = Info.Info2.fldEmailOpening
                .fldEmailClosing = Info.Info2.fldEmailClosing
                .fldEmailReminderSubject = Info.Info2.fldEmailReminderSubject
                .fldConfirmationCallAppointmentTypes = Info.Info2.fldConfirmationCallAppointmentTypes
                .fldSchedulePopupValue = Info.Info2.fldSchedulePopupValue
                .fldSchedulePopupUnit = Info.Info2.fldSchedulePopupUnit
                .fldEmailReminderScheduleTypes = Info.Info2.fldEmailReminderScheduleTypes
                .fldActivityListDeliveryYellowAlert = Info.Info2.fldActivityListDeliveryYellowAlert
                .fldActivityListDeliveryRedAlert = Info.Info2.fldActivityListDeliveryRedAlert
                .fldReminderDeliveryYellowAlert = Info.Info2.fldReminderDeliveryYellowAlert
                .fldReminderDeliveryRedAlert = Info.Info2.fldReminderDeliveryRedAlert
                .fldScheduleExcludedContactIDs = Info.Info2.fldScheduleExcludedContactIDs
                .fldSchedulePostStatus = Info.Info2.fldSchedulePostStatus
                .fldInvoiceDefaultIncludeExpenseNotes = Info.Info2.fldInvoiceDefaultIncludeExpenseNotes
                .fldInvoiceSuppressPaidInFullWatermark = Info.Info2.fldInvoiceSuppressPaidInFullWatermark
                .fldPortalAliasID = Info.Info2.fldPortalAliasID
                .fldPortalAlias = Info.Info2.fldPortalAlias
                .fldReviewActivityListOn = Info.Info2.fldReviewActivityListOn
                .fldReviewActivityListUnit = Info.Info2.fldReviewActivityListUnit
                .fldReviewActivityListValue = Info.Info2.fldReviewActivityListValue
                .fldReviewPopupOn = Info.Info2.fldReviewPopupOn
                .fldReviewPopupUnit = Info.Info2.fldReviewPopupUnit
                .fldReviewPopupValue = Info.Info2.fldReviewPopupValue
                .fldAllowReviewToTC = Info.Info2.fldAllowReviewToTC
                .fldAutoCreateProjectStatusOnReceived = Info.Info2.fldAutoCreateProjectStatusOnReceived
                .fldAutoCreateProjectReceivedOnStatus = Info.Info2.fldAutoCreateProjectReceivedOnStatus
                .fldCopyBudgetInfo = Info.Info2.fldCopyBudgetInfo
                .fldAutoFillStatusBegin = Info.Info2.fldAutoFillStatusBegin
                ' Days and dollars come from separate second-table columns, and neither is checked
                ' against the other.
                .fldDelinquencyDays = Info.Info2.fldDelinquencyDays
                .fldDelinquencyDollars = Info.Info2.fldDelinquencyDollars
                .fldQBCompanyPath = Info.Info2.fldQBCompanyPath
                .fldQBPayrollAccount = Info.Info2.fldQBPayrollAccount
                .fldTemplateDirectory = Info.Info2.fldTemplateDirectory
                .fldUserAutoUpdate = Info.Info2.fldUserAutoUpdate
                .fldFinishedQBTutorial = Info.Info2.fldFinishedQBTutorial
                ' These properties lack the fld prefix but map the same way, by the identical
                ' name on the Info2 row.
                .SendDropFolderPIN = Info.Info2.SendDropFolderPIN
                ' Drop-folder texts such as this e-mail address are copied as stored strings, and
                ' the load does not validate their format.
                .DropFolderNewFileEmail = Info.Info2.DropFolderNewFileEmail
                .MyDropFolderName = Info.Info2.MyDropFolderName
                .DropFolderNewFileSubject = Info.Info2.DropFolderNewFileSubject
                .dFID = Info.Info2.dFID
                .DropFolderUsesOutlook = Info.Info2.DropFolderUsesOutlook


            End With

        Next
    End Sub
    Sub Save()

    End Sub


End Class
