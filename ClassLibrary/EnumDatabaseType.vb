''' <summary>
''' The database types of myDatabasetype: 0 is OleDb/Access, 1 SqlClient, 2 MySql.
''' </summary>
Public Enum EnumDatabaseType
    mySqlserver = 1
End Enum
