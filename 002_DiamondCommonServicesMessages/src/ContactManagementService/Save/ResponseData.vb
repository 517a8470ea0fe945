Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.ContactManagement

Namespace ContactManagementService.Save
    '/// <summary>
    '/// Represents the ResponseData class for the Save operation of the ContactManagementService.
    '/// </summary>
    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        '/// <summary>
        '/// Member data for the Contact property.
        '/// </summary>
        <DataMember(Name:="Contact", EmitDefaultValue:=False)> _
        Private m_Contact As Contact

        '/// <summary>
        '/// Initializes a new instance of the Save.ResponseData class.
        '/// </summary>
        Public Sub New()

        End Sub

#Region " Public Properties "

        '/// <summary>
        '/// Gets or sets the saved Contact.
        '/// </summary>
        Public Property Contact() As Contact
            Get
                Return m_Contact
            End Get
            Set(ByVal value As Contact)
                m_Contact = value
            End Set
        End Property

        '/// <summary>
        '/// Gets or sets the value indicating whether or not the operation succeeded.
        '/// </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)> _
        Private m_Success As Boolean
        ''' <summary>
        ''' Members with no Order are written alphabetically by name, so Success follows Contact on
        ''' the wire whatever its place in the source. False is omitted and reads False when absent.
        ''' </summary>
        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property

#End Region

    End Class
End Namespace
