Public Class clsEvent
    ' Various enumerations. Use these constants whenever there is a requirement to raise an event or pass the ID of an event. 
    ' IMPORTANT: This must be the single point of reference for all event conditions / errors. Always coordinate with other members of the team when adding a new event.
    Enum EventImportance As Short
        Critical = 1
        Information = 2
        Warning = 3
        High = 4
        Medium = 5
    End Enum

    Enum EventID
        DATA_ERROR = 1
        FILE_ACCESS_ERROR = 2
        REGISTRY_ACCESS_ERROR = 3
        STOREDPROCEDURE_EXECUTION_ERROR = 4
        CONFIGURATION_PARAMETER_ERROR = 5
        LOG_ERROR_UNKNOWN = 6
        SYSTEM_CONFIG_MISSING_ARGS = 7
        SYSTEM_INFORMATION = 8
        SERIALIZE_OPERATION_FAILURE = 9
        DE_SERIALIZE_OPERATION_FAILURE = 10
        DIALOG_FAILURE = 11
        GENERAL_ERROR = 12
        TREE_ERROR = 13
        MENU_ERROR = 14
        CAST_ERROR = 15
        LOGIN_FAILURE = 16
        CONTROL_ERROR = 17
        VALIDATION_FAILURE = 18
        ASSEMBLY_LOAD_FAILURE = 19
        ASSEMBLY_CREATEINSTANCE_FAILURE = 20
        SECURITY_ERROR = 21
        General = 22
        BusinessRule = 23
        Logic = 24
        DataAccess = 25
        Menu = 26
        Incast = 27
        Security = 28
        TestMessages = 29
        SysAdminErrors = 30
        DBErrors = 31
        SysAdminApp = 32
        SysAdminAppInit = 33
        SysAdminAppInst = 34
        SerializationErrors = 35
        DB = 36
        Data = 37
    End Enum
End Class
