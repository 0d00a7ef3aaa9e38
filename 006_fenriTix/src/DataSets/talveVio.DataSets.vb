' The typed DataSets of the obriLia (talveVio) proxy that no file holds, with the tables the proxy names. No file reads a column of
' these tables, so they carry none of their own: the columns come from the XML schema they are read with.

Namespace talveVio
    ''' <summary>
    ''' Every DataSet here has one shape: a class derived from TypedDataSet whose parameterless
    ''' constructor passes new instances of its own nested table classes to the TypedDataSet
    ''' constructor. Two dsAdapter objects therefore never share a table object.
    ''' </summary>
    Public Class dsAdapter
        Inherits TypedDataSet

        Public Sub New()
            ' Four tables are passed in this order in a single MyBase.New call. VB requires that
            ' call to be the first statement of the constructor, so no other dsAdapter code can
            ' prepare the tables before they are handed over.
            MyBase.New(New AdapterPacketHeaderDataDataTable(), New PacketHeaderDataDataTable(),
                       New PacketHeaderDataWithL_IDDataTable(), New PacketHeaderDataWithPacketDataTable())
        End Sub

        ''' <summary>
        ''' None of the nested table classes declares a constructor, so VB gives each a public
        ''' parameterless one that calls TypedTable's parameterless constructor. Adding any
        ''' constructor to one of them would remove that default unless New() is declared as well.
        ''' </summary>
        Public Class AdapterPacketHeaderDataDataTable
            Inherits TypedTable
        End Class

        Public Class PacketHeaderDataDataTable
            Inherits TypedTable
        End Class

        Public Class PacketHeaderDataWithL_IDDataTable
            Inherits TypedTable
        End Class

        Public Class PacketHeaderDataWithPacketDataTable
            Inherits TypedTable
        End Class
    End Class

    Public Class dsBelvaLor
        Inherits TypedDataSet

        Public Sub New()
            ' A single table. dsBlackList, dsLNKey, dsRealEstate, dsSBEventLog,
            ' dsZalrorioKeyLimit, dsZalrorioLockLimit and dsZalrorioUserGroup take their one table
            ' the same way.
            MyBase.New(New BelvaLorDataTable())
        End Sub

        Public Class BelvaLorDataTable
            Inherits TypedTable
        End Class
    End Class

    Public Class dsBlackList
        Inherits TypedDataSet

        Public Sub New()
            MyBase.New(New BlackListDataTable())
        End Sub

        ''' <summary>
        ''' Because it is nested, code outside the DataSet refers to it as
        ''' dsBlackList.BlackListDataTable.
        ''' </summary>
        Public Class BlackListDataTable
            Inherits TypedTable
        End Class
    End Class

    Public Class dsFLockLog
        Inherits TypedDataSet

        Public Sub New()
            MyBase.New(New FLockLogSelectionDataTable(), New FLockLogFNKeySelectionDataTable())
        End Sub

        Public Class FLockLogSelectionDataTable
            Inherits TypedTable
        End Class

        Public Class FLockLogFNKeySelectionDataTable
            Inherits TypedTable
        End Class
    End Class

    Public Class dsFProgKey
        Inherits TypedDataSet

        Public Sub New()
            ' Five tables, the most any DataSet in this file passes; the argument list runs over
            ' two lines but is one call.
            MyBase.New(New FProgKeyDataTable(), New FProgKeyAllDataTable(), New FProgKeyOnlineSelectionDataTable(),
                       New OnlineConnectionDataTable(), New ZalrorioUserIDFProgKeyAndNameDataTable())
        End Sub

        Public Class FProgKeyDataTable
            Inherits TypedTable
        End Class

        Public Class FProgKeyAllDataTable
            Inherits TypedTable
        End Class

        Public Class FProgKeyOnlineSelectionDataTable
            Inherits TypedTable
        End Class

        Public Class OnlineConnectionDataTable
            Inherits TypedTable
        End Class

        Public Class ZalrorioUserIDFProgKeyAndNameDataTable
            Inherits TypedTable
        End Class
    End Class

    Public Class dsLLock
        Inherits TypedDataSet

        Public Sub New()
            MyBase.New(New LLockDataTable(), New LLockTimeLimitDataTable())
        End Sub

        Public Class LLockDataTable
            Inherits TypedTable
        End Class

        Public Class LLockTimeLimitDataTable
            Inherits TypedTable
        End Class
    End Class

    Public Class dsLNKey
        Inherits TypedDataSet

        Public Sub New()
            MyBase.New(New LNKeyTimeLimitBasicDataTable())
        End Sub

        Public Class LNKeyTimeLimitBasicDataTable
            Inherits TypedTable
        End Class
    End Class

    Public Class dsLocationPicture
        Inherits TypedDataSet

        Public Sub New()
            MyBase.New(New LocationPictureDataTable(), New LocationPicturePointDataTable())
        End Sub

        Public Class LocationPictureDataTable
            Inherits TypedTable
        End Class

        Public Class LocationPicturePointDataTable
            Inherits TypedTable
        End Class
    End Class

    Public Class dsLockGroup
        Inherits TypedDataSet

        Public Sub New()
            MyBase.New(New LockGroupVer2DataTable(), New LockGroupAndLimitsDataTable(), New LockGroupFrontImageDataTable())
        End Sub

        Public Class LockGroupVer2DataTable
            Inherits TypedTable
        End Class

        Public Class LockGroupAndLimitsDataTable
            Inherits TypedTable
        End Class

        Public Class LockGroupFrontImageDataTable
            Inherits TypedTable
        End Class
    End Class

    ''' <summary>
    ''' dsPerson and dsSpace both nest a class named PersonDataTable. Being nested, they are the
    ''' distinct types dsPerson.PersonDataTable and dsSpace.PersonDataTable, and an instance of one
    ''' cannot be used where the other is expected.
    ''' </summary>
    Public Class dsPerson
        Inherits TypedDataSet

        Public Sub New()
            MyBase.New(New PersonDataTable(), New BasicDataTable(), New BasicWithAccessModeDataTable())
        End Sub

        ''' <summary>
        ''' Inside dsPerson, the unqualified name PersonDataTable resolves to this nested class, not
        ''' to dsSpace's.
        ''' </summary>
        Public Class PersonDataTable
            Inherits TypedTable
        End Class

        Public Class BasicDataTable
            Inherits TypedTable
        End Class

        Public Class BasicWithAccessModeDataTable
            Inherits TypedTable
        End Class
    End Class

    Public Class dsRealEstate
        Inherits TypedDataSet

        Public Sub New()
            MyBase.New(New RealEstateDataTable())
        End Sub

        Public Class RealEstateDataTable
            Inherits TypedTable
        End Class
    End Class

    Public Class dsSBEventLog
        Inherits TypedDataSet

        Public Sub New()
            MyBase.New(New SBEventLogSRDataTable())
        End Sub

        Public Class SBEventLogSRDataTable
            Inherits TypedTable
        End Class
    End Class

    Public Class dsSecurityAccess
        Inherits TypedDataSet

        Public Sub New()
            MyBase.New(New SecurityAccessDataTable(), New SecurityAccessVersionRenewDataTable())
        End Sub

        Public Class SecurityAccessDataTable
            Inherits TypedTable
        End Class

        Public Class SecurityAccessVersionRenewDataTable
            Inherits TypedTable
        End Class
    End Class

    Public Class dsSecurityAccessAttribute
        Inherits TypedDataSet

        Public Sub New()
            MyBase.New(New SecurityAccessAttributeDataTable(), New SecurityAccessAttributeCountDataTable())
        End Sub

        Public Class SecurityAccessAttributeDataTable
            Inherits TypedTable
        End Class

        Public Class SecurityAccessAttributeCountDataTable
            Inherits TypedTable
        End Class
    End Class

    Public Class dsSecurityRole
        Inherits TypedDataSet

        Public Sub New()
            MyBase.New(New SecurityRoleDataTable(), New SecurityRoleWithPersonIdDataTable())
        End Sub

        Public Class SecurityRoleDataTable
            Inherits TypedTable
        End Class

        Public Class SecurityRoleWithPersonIdDataTable
            Inherits TypedTable
        End Class
    End Class

    Public Class dsSpace
        Inherits TypedDataSet

        Public Sub New()
            ' The PersonDataTable created here is dsSpace's own nested class, because the nested
            ' name shadows any other PersonDataTable within dsSpace.
            MyBase.New(New SpaceDataTable(), New SpaceUsageDataTable(), New PersonDataTable())
        End Sub

        Public Class SpaceDataTable
            Inherits TypedTable
        End Class

        Public Class SpaceUsageDataTable
            Inherits TypedTable
        End Class

        ''' <summary>
        ''' This is a distinct type from dsPerson.PersonDataTable despite the shared name; code that
        ''' must tell them apart has to qualify the name with the DataSet class.
        ''' </summary>
        Public Class PersonDataTable
            Inherits TypedTable
        End Class
    End Class

    ''' <summary>
    ''' dsStartPage declares no constructor, so VB supplies a public parameterless one that calls
    ''' TypedDataSet's parameterless constructor and passes no tables. TypedDataSet must therefore
    ''' offer an accessible parameterless constructor for this class to compile.
    ''' </summary>
    Public Class dsStartPage
        Inherits TypedDataSet
    End Class

    Public Class dsZalrorioKeyLimit
        Inherits TypedDataSet

        Public Sub New()
            MyBase.New(New ZalrorioKeyLimitDataTable())
        End Sub

        Public Class ZalrorioKeyLimitDataTable
            Inherits TypedTable
        End Class
    End Class

    ''' <summary>
    ''' This has the same single-table shape as dsZalrorioKeyLimit; each of the two builds only its
    ''' own table class.
    ''' </summary>
    Public Class dsZalrorioLockLimit
        Inherits TypedDataSet

        Public Sub New()
            MyBase.New(New ZalrorioLockLimitDataTable())
        End Sub

        Public Class ZalrorioLockLimitDataTable
            Inherits TypedTable
        End Class
    End Class

    ''' <summary>
    ''' dsZalrorioUser and dsZalrorioUserGroup are separate DataSets, and the group table is not one
    ''' of dsZalrorioUser's tables.
    ''' </summary>
    Public Class dsZalrorioUser
        Inherits TypedDataSet

        Public Sub New()
            MyBase.New(New ZalrorioUserDataTable(), New ZalrorioUserIDDataTable())
        End Sub

        Public Class ZalrorioUserDataTable
            Inherits TypedTable
        End Class

        Public Class ZalrorioUserIDDataTable
            Inherits TypedTable
        End Class
    End Class

    Public Class dsZalrorioUserGroup
        Inherits TypedDataSet

        Public Sub New()
            MyBase.New(New ZalrorioUserGroupDataTable())
        End Sub

        Public Class ZalrorioUserGroupDataTable
            Inherits TypedTable
        End Class
    End Class
End Namespace
