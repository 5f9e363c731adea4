Option Strict On

Imports DateRange

Imports System.configuration
Imports QCSettings.QCsettings
Imports cLabSettings.QCLabGroups


Module modMain

    ''' <summary>
    ''' Apart from the value-typed RegStatus, these program-wide fields stay Nothing until something
    ''' assigns them.
    ''' </summary>
    Public pubDataConnect As DataConnect
    ''' <summary>
    ''' Only this field gets an instance at declaration, so it is usable without any setup call.
    ''' </summary>
    Public myPluginMenuManager As New PluginMenuManager
    Public pubSettings As xmlSetting
    Public RegStatus As rg
    Public myLabList As cLabSettings.QCLabGroups.LabsList

    ''' <summary>
    ''' Byte values count from 0 in declaration order, so an unset RegStatus reads as REG_NULL.
    ''' </summary>
    Public Enum rg As Byte
        REG_NULL
        REG_EXPIRED
        REG_INVALID
        REG_TRIAL
        REG_INVALIDMACHINE
        REG_OK
        REG_NEAREXPIRE
    End Enum
    Public Enum QCLabGroupType As Integer
        ''' <summary>
        ''' Starting at 1 means an unset value of 0 matches no member; LabType does the same.
        ''' </summary>
        MRO = 1
    End Enum
    Public Enum LabType As Integer
        Search = 1
    End Enum
    Public Enum fileupload As Byte
        ''' <summary>
        ''' Counting from 0 here makes FU_OK read as 3 and FU_NEAREXPIRE as 4.
        ''' </summary>
        FU_NULL
        FU_EXPIRED
        FU_INVALID
        FU_OK
        FU_NEAREXPIRE
    End Enum

End Module
