Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.ContactManagement

Namespace ContactManagementService.Load
    '/// <summary>
    '/// Represents the ResponseData class for the Load operation of the ContactManagementService.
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
        '/// Initializes a new instance of the Load.ResponseData class.
        '/// </summary>
        Public Sub New()

        End Sub

#Region " Public Properties "

        '/// <summary>
        '/// Gets or sets the Contact that was loaded by this message.
        '/// </summary>
        Public Property Contact() As Contact
            Get
                ' Can be Nothing. A Nothing Contact is not written, and an absent element
                ' deserializes as Nothing rather than an empty Contact.
                Return m_Contact
            End Get
            Set(ByVal value As Contact)
                m_Contact = value
            End Set
        End Property
#End Region

    End Class
End Namespace
