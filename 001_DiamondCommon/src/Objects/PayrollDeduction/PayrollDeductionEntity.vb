' Serves as the common base for the payroll deduction records. It adds address, detail status code
' and name ids to Entity and exposes the status code through IStatusCode. It has no table mapping
' of its own; each subclass supplies one. Its setters use SetFieldValue2, as the subclasses do.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.PayrollDeduction

    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public MustInherit Class PayrollDeductionEntity
        Inherits Entity
        Implements IStatusCode

#Region " Class Member Declarations "

        <DataField("address_id"), DataMember(Name:="AddressId", EmitDefaultValue:=False)> Protected m_AddressId As Int32
        <DataField("detailstatuscode_id"), DataMember(Name:="DetailStatusCodeId", EmitDefaultValue:=False)> Protected m_DetailStatusCodeId As Int32
        <DataField("name_id"), DataMember(Name:="NameId", EmitDefaultValue:=False)> Protected m_NameId As Int32

#End Region

#Region " Class Property Declarations "

        Public Property AddressId() As Int32
            Get
                Return Me.m_AddressId
            End Get
            Set(value As Int32)
                SetFieldValue2(Me.m_AddressId, value, "AddressId", True)
            End Set
        End Property

        ''' <summary>
        ''' StatusCode reads and writes m_DetailStatusCodeId and passes DetailStatusCodeId to
        ''' SetFieldValue2, so the member name passed differs from the property name. Code working
        ''' through IStatusCode reaches the same field.
        ''' </summary>
        Public Property StatusCode() As Int32 Implements IStatusCode.StatusCode
            Get
                Return Me.m_DetailStatusCodeId
            End Get
            Set(value As Int32)
                SetFieldValue2(Me.m_DetailStatusCodeId, value, "DetailStatusCodeId", True)
            End Set
        End Property

        Public Property NameId() As Int32
            Get
                Return Me.m_NameId
            End Get
            Set(value As Int32)
                SetFieldValue2(Me.m_NameId, value, "NameId", True)
            End Set
        End Property

#End Region

    End Class

End Namespace
