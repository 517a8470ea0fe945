' Returns the customer's environments as a single collection member of the response.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Composer.Objects

Namespace DiamondComposerService.GetEnvironmentsForCustomer
    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Unlike the lazy getters in other responses, nothing here creates this collection. It
        ''' stays Nothing until set, and Nothing is then left out of the message.
        ''' </summary>
        <DataMember(Name:="Environments", EmitDefaultValue:=False)> Private m_Environments As InsCollection(Of CustomerEnvironment)

        Public Property Environments As InsCollection(Of CustomerEnvironment)
            Get
                Return m_Environments
            End Get
            Set(ByVal value As InsCollection(Of CustomerEnvironment))
                m_Environments = value
            End Set
        End Property
    End Class
End Namespace
