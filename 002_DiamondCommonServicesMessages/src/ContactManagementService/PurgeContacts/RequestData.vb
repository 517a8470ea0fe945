Imports System.Runtime.Serialization

Namespace ContactManagementService.PurgeContacts
    '/// <summary>
    '/// Represents the RequestData class for the PurgeContacts operation of the ContactManagementService.
    '/// </summary>
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        '/// <summary>
        '/// Member data for the PurgeDate property.
        '/// </summary>
        <DataMember(Name:="PurgeDate", EmitDefaultValue:=False)> _
        Private m_PurgeDate As Date

        '/// <summary>
        '/// Member data for the ContactStatusTypeId property.
        '/// </summary>
        <DataMember(Name:="ContactStatusTypeId", EmitDefaultValue:=False)> _
        Private m_ContactStatusTypeId As Int32

        '/// <summary>
        '/// Initializes a new instance of the PurgeContacts.RequestData class.
        '/// </summary>
        Public Sub New()

        End Sub

#Region " Public Properties "

        '/// <summary>
        '/// Gets or sets the date used to purge contacts.
        '/// Contacts that have been updated prior to this date will be purged.
        '/// </summary>
        Public Property PurgeDate As Date
            Get
                ' An unset PurgeDate is Date.MinValue (1/1/0001). That value is not written and
                ' arrives as the same default, so unset and explicitly minimal dates look alike.
                Return Me.m_PurgeDate
            End Get
            Set(value As Date)
                Me.m_PurgeDate = value
            End Set
        End Property

        '/// <summary>
        '/// Gets or sets the ContactStatusType used to purge contacts.
        '/// Only contacts with this type will be purged.
        '/// </summary>
        Public Property ContactStatusTypeId As Int32
            Get
                ' 0 is not written and reads as 0 on arrival.
                Return Me.m_ContactStatusTypeId
            End Get
            Set(value As Int32)
                Me.m_ContactStatusTypeId = value
            End Set
        End Property

#End Region

    End Class

End Namespace
