' Holds one other-insurance record for a policy image: carrier type, policy number, effective and
' expiration dates, and zone. Each value sits in a protected field tagged with both a database
' column name and a data-contract member name. Every property setter passes the new value through
' the inherited SetFieldValue with the property's name instead of assigning the field directly.
' The record number is exposed through the unit-number interfaces, which also report the column
' and property names it is stored under. Three serialization callbacks work together so that a
' blank policy number is left out of the written form and reads back as an empty string rather
' than Nothing.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces
Namespace Objects.Policy
    <DataLoader("Connection_Company", "OtherInsurance")>
    <DataTable("Connection_Company", "OtherInsurance", "", "policy_id", "policyimage_num", "otherinsurance_num")>
    <IdField("otherinsurance_num")>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <Serializable>
    Partial Public Class OtherInsurance
        Inherits InsPolicyEntity
        Implements IPDetObjWithUnitNum
#Region "Data Members"

        ''' <summary>
        ''' The IdField attribute names this same column as the record's id, and UnitNum is the
        ''' public way to read and set it.
        ''' </summary>
        <DataField("otherinsurance_num")>
        <DataMember(Name:="OtherInsuranceNum", EmitDefaultValue:=False)>
        Protected m_OtherInsuranceNum As IdValue

        <DataField("otherinsurancecarriertype_id")>
        <DataMember(Name:="OtherInsuranceCarrierTypeId", EmitDefaultValue:=False)>
        Protected m_OtherInsuranceCarrierTypeId As Integer

        <DataField("other_insurance_policy_number")>
        <DataMember(Name:="OtherInsurancePolicyNumber", EmitDefaultValue:=False)>
        Protected m_OtherInsurancePolicyNumber As String

        <DataField("other_insurance_effective_date")>
        <DataMember(Name:="otherinsuranceeffectivedate", EmitDefaultValue:=False)>
        Protected m_OtherInsuranceEffectiveDate As InsDateTime

        <DataField("other_insurance_expiration_date")>
        <DataMember(Name:="OtherInsuranceExpirationDate", EmitDefaultValue:=False)>
        Protected m_OtherInsuranceExpirationDate As InsDateTime

        <DataField("other_insurance_zone")>
        <DataMember(Name:="OtherInsuranceZone", EmitDefaultValue:=False)>
        Protected m_OtherInsuranceZone As String

#End Region

        Public Sub New()

            ' Every new instance starts with a commercial-type Name, so Name is already populated
            ' before any caller reads it.
            Me.Name = New Name(Enums.NameType.Commercial)

        End Sub

        Public Function ParentUnitNumFieldName() As String Implements Interfaces.IPDetObjWithUnitNum.ParentUnitNumFieldName

            ' This must match the DataField column of m_OtherInsuranceNum, so renaming that column
            ' means changing this string too.
            Return "otherinsurance_num"

        End Function

        Public Sub SetParentNums(ByVal parentDatas() As ParentData) Implements Interfaces.IObjWithParentUnitNum.SetParentNums
        End Sub

        Public Function ParentUnitNumPropertyName() As String Implements Interfaces.IPDetObjWithUnitNum.ParentUnitNumPropertyName

            ' This must match the name that the UnitNum setter passes to SetFieldValue, so the two
            ' strings change together.
            Return "OtherInsuranceNum"

        End Function

        Public Property UnitNum() As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
            Get
                ' The IdValue is created on first read, so this getter never returns Nothing, even
                ' on a new object or after the setter was given Nothing.
                If m_OtherInsuranceNum Is Nothing Then
                    m_OtherInsuranceNum = New IdValue
                End If
                Return m_OtherInsuranceNum
            End Get
            Set(ByVal value As IdValue)
                ' The value is recorded under the name OtherInsuranceNum, the same name that
                ' ParentUnitNumPropertyName reports.
                SetFieldValue(Of IdValue)(m_OtherInsuranceNum, value, "OtherInsuranceNum", True)
            End Set
        End Property

        Public Property OtherInsuranceCarrierTypeId As Integer
            Get
                Return m_OtherInsuranceCarrierTypeId
            End Get
            Set
                SetFieldValue(Of Integer)(m_OtherInsuranceCarrierTypeId, Value, "OtherInsuranceCarrierTypeId", True)
            End Set
        End Property

        Public Property OtherInsurancePolicyNumber As String
            Get
                ' Unlike UnitNum, the remaining getters return the stored field unchanged, so an
                ' unset string or date can come back as Nothing.
                Return m_OtherInsurancePolicyNumber
            End Get
            Set
                SetFieldValue(Of String)(m_OtherInsurancePolicyNumber, Value, "OtherInsurancePolicyNumber", True)
            End Set
        End Property

        Public Property OtherInsuranceEffectiveDate As InsDateTime
            Get
                Return m_OtherInsuranceEffectiveDate
            End Get
            Set
                SetFieldValue(Of InsDateTime)(m_OtherInsuranceEffectiveDate, Value, "OtherInsuranceEffectiveDate", True)
            End Set
        End Property

        Public Property OtherInsuranceExpirationDate As InsDateTime
            Get
                Return m_OtherInsuranceExpirationDate
            End Get
            Set
                SetFieldValue(Of InsDateTime)(m_OtherInsuranceExpirationDate, Value, "OtherInsuranceExpirationDate", True)
            End Set
        End Property

        Public Property OtherInsuranceZone As String
            Get
                Return m_OtherInsuranceZone
            End Get
            Set
                SetFieldValue(Of String)(m_OtherInsuranceZone, Value, "OtherInsuranceZone", True)
            End Set
        End Property

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' An empty or whitespace-only number becomes Nothing just before writing, and with
            ' EmitDefaultValue False the member is then omitted, so "  " is not written at all.
            If String.IsNullOrWhiteSpace(m_OtherInsurancePolicyNumber) Then
                m_OtherInsurancePolicyNumber = Nothing
            End If
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Runs after writing, so a number set to Nothing above becomes an empty string rather
            ' than its original whitespace: "  " ends as "" on this object.
            If m_OtherInsurancePolicyNumber Is Nothing Then
                m_OtherInsurancePolicyNumber = String.Empty
            End If
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' An omitted member leaves the field as Nothing after reading, so it is set to an
            ' empty string to match what OnSerializedMethod leaves on the sending side.
            If m_OtherInsurancePolicyNumber Is Nothing Then
                m_OtherInsurancePolicyNumber = String.Empty
            End If
        End Sub
    End Class
End Namespace
