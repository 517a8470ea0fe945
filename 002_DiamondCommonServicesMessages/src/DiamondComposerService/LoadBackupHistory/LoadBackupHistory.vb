' Defines the message pair for loading backup history, where a ShowAll flag in the request goes
' out and a collection of BackupInfo records comes back. The response keeps the list in a private
' serialized field and exposes it through a property that never returns Nothing.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace DiamondComposerService.LoadBackupHistory

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(EmitDefaultValue:=False)>
        Public Property [ShowAll] As Boolean
    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The serializer reads and writes this private field directly, not the property, so a list
        ''' that is never touched stays Nothing and is left out of the message.
        ''' </summary>
        <DataMember(Name:="BackupHistory", EmitDefaultValue:=False)>
        Private m_BackupHistory As InsCollection(Of Composer.Objects.BackupInfo)

        Public Property [BackupHistory] As InsCollection(Of Composer.Objects.BackupInfo)
            Get
                ' Creates an empty collection on first read so callers can add items without a
                ' null check; after such a read the response carries an empty list instead of
                ' leaving the member out.
                If m_BackupHistory Is Nothing Then m_BackupHistory = New InsCollection(Of Composer.Objects.BackupInfo)
                Return m_BackupHistory
            End Get
            Set(value As InsCollection(Of Composer.Objects.BackupInfo))
                m_BackupHistory = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="LoadBackupHistory.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadBackupHistory.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)


    End Class

End Namespace
