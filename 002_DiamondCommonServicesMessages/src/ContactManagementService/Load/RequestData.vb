Imports System.Runtime.Serialization

Namespace ContactManagementService.Load
    '/// <summary>
    '/// Represents the RequestData class for the Load operation of the ContactManagementService.
    '/// </summary>
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        '/// <summary>
        '/// Member data for the ContactId property.
        '/// </summary>
        <DataMember(Name:="ContactId", EmitDefaultValue:=False)> _
        Private m_ContactId As Int32

        '/// <summary>
        '/// Initializes a new instance of the Load.RequestData class.
        '/// </summary>
        Public Sub New()

        End Sub

#Region " Public Properties "

        '/// <summary>
        '/// Gets or sets the identifier of the Contact to be loaded.
        '/// </summary>
        Public Property ContactId As Int32
            Get
                ' A ContactId of 0 is not written, so the service receives 0 whether the caller
                ' set 0 or left it unset.
                Return m_ContactId
            End Get
            Set(value As Int32)
                m_ContactId = value
            End Set
        End Property

#End Region

    End Class
End Namespace
