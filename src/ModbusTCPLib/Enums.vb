Namespace ModbusTCPLib.Enums

    ''' <summary>
    ''' Results of a Modbus request; MB_RET_OK is the success code the callers compare with.
    ''' </summary>
    Public Enum MB_PROTOCOL_ERRORS
        MB_RET_OK = 0
    End Enum

End Namespace
