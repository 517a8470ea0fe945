' Identifies the customer and, optionally, a single composer user to load. Both members are left
' out of the message when they are 0.
Imports System.Runtime.Serialization

Namespace DiamondComposerService.LoadComposerUsers
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="CustomerId", EmitDefaultValue:=False)> Private m_CustomerId As Short
        ''' <summary>
        ''' Zero is never sent, so the service reads an unset ComposerUsersId as 0.
        ''' </summary>
        <DataMember(Name:="ComposerUsersId", EmitDefaultValue:=False)> Private m_ComposerUsersId As Integer

        Public Property CustomerId As Short
            Get
                Return m_CustomerId
            End Get
            Set(ByVal value As Short)
                m_CustomerId = value
            End Set
        End Property

        Public Property ComposerUsersId As Integer
            Get
                Return m_ComposerUsersId
            End Get
            Set(ByVal value As Integer)
                m_ComposerUsersId = value
            End Set
        End Property
    End Class
End Namespace
