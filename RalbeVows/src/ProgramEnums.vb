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
''' position.
''' </summary>
Public Enum ProgressKind
    txt_UserProgress
    txt_Errors
    prg_Process_Size
    prg_Process
End Enum
