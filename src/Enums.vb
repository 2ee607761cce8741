''' <summary>The modules whose rights a profile holds (ProfileRights.modID).</summary>
Public Enum eModules
    Master_Employee = 1
    Dashboard_Organisation = 2
    Master_Parameter = 3
    Master_Profile = 4
    Master_Product = 5
    Master_Brand = 6
End Enum

''' <summary>Parameter types (usrParent.usrpID).</summary>
Public Enum eUsrParent
    Designation = 5
    ProductType = 9
End Enum

''' <summary>System settings (SystemSettingsChild.sspID).</summary>
Public Enum enumSystemSettingsParent
    EmployeeSMS = 1
    EmployeeEmail = 2
End Enum

''' <summary>Licence types: Y is the free Lite licence.</summary>
Public Enum enumLittleLicence
    Y = 1
End Enum

Public Enum enumTypes
    enumString
End Enum
