Imports System.Runtime.Serialization

Namespace ContactManagementService.PurgeContacts
    '/// <summary>
    '/// Represents the ResponseData class for the PurgeContacts operation of the ContactManagementService.
    '/// </summary>
    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        '/// <summary>
        '/// Member data for the Success property.
        '/// </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)> _
        Private m_Success As Boolean

        '/// <summary>
        '/// Member data for the NumberOfContactsPurged property.
        '/// </summary>
        <DataMember(Name:="NumberOfContactsPurged", EmitDefaultValue:=False)> _
        Private m_NumberOfContactsPurged As Int32

        '/// <summary>
        '/// Initializes a new instance of the PurgeContacts.ResponseData class.
        '/// </summary>
        Public Sub New()

        End Sub

#Region " Public Properties "

        '/// <summary>
        '/// Gets or sets the value indicating whether or not the operation succeeded.
        '/// </summary>
        Public Property Success() As Boolean
            Get
                ' False is omitted, so an absent element and an explicit failure both read False.
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property

        '/// <summary>
        '/// Returns the number of contacts that were purged.
        '/// </summary>
        Public Property NumberOfContactsPurged() As Int32
            Get
                ' 0 is omitted as well, e.g. a purge that removed no contacts arrives with no
                ' element here and reads 0.
                Return Me.m_NumberOfContactsPurged
            End Get
            Set(value As Int32)
                Me.m_NumberOfContactsPurged = value
            End Set
        End Property

#End Region

    End Class

End Namespace
