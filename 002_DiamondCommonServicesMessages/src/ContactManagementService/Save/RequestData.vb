Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.ContactManagement

Namespace ContactManagementService.Save
    '/// <summary>
    '/// Represents the RequestData class for the Save operation of the ContactManagementService.
    '/// </summary>
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        '/// <summary>
        '/// Member data for the Contact property.
        '/// </summary>
        <DataMember(Name:="Contact", EmitDefaultValue:=False)> _
        Private m_Contact As Contact

        '/// <summary>
        '/// Initializes a new instance of the Save.RequestData class.
        '/// </summary>
        Public Sub New()

        End Sub

#Region " Public Properties "

        '/// <summary>
        '/// Gets or sets the Contact to be saved.
        '/// </summary>
        Public Property Contact() As Contact
            Get
                ' A Nothing Contact is not written; the service then receives Nothing for Contact
                ' rather than an empty object.
                Return m_Contact
            End Get
            Set(ByVal value As Contact)
                m_Contact = value
            End Set
        End Property

#End Region

    End Class
End Namespace
