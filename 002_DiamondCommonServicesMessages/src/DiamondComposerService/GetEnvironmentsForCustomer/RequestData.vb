' Carries a customer id and an added product-type-version id for the environments lookup. The
' constructor sets the added product-type-version id to -1.
Imports System.Runtime.Serialization

Namespace DiamondComposerService.GetEnvironmentsForCustomer
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="CustomerId", EmitDefaultValue:=False)> Private m_CustomerId As Short
        <DataMember(Name:="AddedProductTypeVersionId", EmitDefaultValue:=False)> Private m_AddedProductTypeVersionId As Short

        Public Sub New()
            ' EmitDefaultValue False omits only 0, so this -1 is sent. The data contract
            ' serializer builds objects without running constructors, so a received message
            ' lacking this member leaves 0, not -1.
            m_AddedProductTypeVersionId = -1
        End Sub

        Public Property CustomerId As Short
            Get
                Return m_CustomerId
            End Get
            Set(ByVal value As Short)
                m_CustomerId = value
            End Set
        End Property

        Public Property AddedProductTypeVersionId As Short
            Get
                Return m_AddedProductTypeVersionId
            End Get
            Set(ByVal value As Short)
                m_AddedProductTypeVersionId = value
            End Set
        End Property
    End Class
End Namespace
