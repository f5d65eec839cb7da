''' <summary>
''' Outcome of SyncForm's startup checks. None (0) is the value left when every check passed.
''' </summary>
Public Enum StartupState
    None = 0
    ConnectionError = 1
    ProgramUpdated = 2
End Enum

''' <summary>
''' The three financial years whose sales totals are copied onto a customer.
''' </summary>
Public Enum FinancialYear
    ThisYear
    LastYear
    IYearBack
End Enum

''' <summary>
''' Sale-side discount kinds, converted from the service's Discount_Type by value: ByAmount (1)
''' subtracts, ByPercentage (2) takes a percentage off and ByPriceChange (3) sets the final price.
''' </summary>
Public Enum DiscountType
    dollar_value = 1
    percentage = 2
    dollar_amount = 3
End Enum

''' <summary>
''' Record status as the service stores it in its Integer Status fields: 0 is active.
''' </summary>
Public Enum Status
    Active = 0
    Deactive = 1
End Enum

''' <summary>
''' Address status, on the same Integer Status field as Status.
''' </summary>
Public Enum enumActiveStatus
    Active = 0
    Inactive = 1
    Pending = 2
End Enum

''' <summary>
''' Values of the CreditHold setting, as the settings dialog and the setup wizard write them.
''' </summary>
Public Enum CreditHold
    Disable = 0
    Enable = 1
    EnableStop = 2
End Enum

''' <summary>
''' Where a ProgressReport goes on SyncForm: a log line, the status label, the bar's size or its
''' position. The sync steps name the same four kinds in their own words.
''' </summary>
Public Enum ProgressKind
    txt_UserProgress
    txt_Errors
    prg_Process_Size
    prg_Process

    Status = txt_UserProgress
    ProgressLog = txt_UserProgress
    General = txt_UserProgress
    Description = txt_Errors
    StepName = txt_Errors
    Log = txt_Errors
    ProgressDetail = txt_Errors
    Maximum = prg_Process_Size
    StepCount = prg_Process_Size
    Total = prg_Process_Size
    ProgressMaximum = prg_Process_Size
    Progress = prg_Process
    StepProgress = prg_Process
    CurrentEntity = prg_Process
    ProgressValue = prg_Process
End Enum
