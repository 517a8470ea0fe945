' Holds one non-owned-vehicle answer under a vehicle, mapped to the VehicleNonOwned table whose
' key adds the vehicle number, the record's own number and a code id to the policy keys. The code
' id is one of the key columns, so one record number can hold several codes, each with its own
' VehicleNonOwnedAnswer. Setters route through the inherited SetFieldValue. UnitNum wraps the
' record's own number and lazily creates it.
#Region " Imports "

Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Enums
Imports Diamond.Common.Objects.Interfaces

#End Region

Namespace Objects.Policy

	<Serializable()> _
		<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
		<DataTable("Connection_Company", "VehicleNonOwned", "", New String() {"policy_id", "policyimage_num", "vehicle_num", "vehiclenonowned_num", "vehiclenonownedcode_id"})> _
	Public Class VehicleNonOwned
        Inherits InsPolicyDetailTableObject
        Implements IPDetObjWithPackagePartNum, IPDetObjWithUnitNum

		''' <summary>
		''' Own record number; it is private, so UnitNum is the only way in from subclasses.
		''' </summary>
		<DataField("vehiclenonowned_num")> _
		<DataMember(Name:="VehicleNonOwnedNum", EmitDefaultValue:=False)> _
		Private m_VehicleNonOwnedNum As IdValue

		''' <summary>
		''' The parent vehicle is held as a plain Integer rather than an IdValue, and vehicle_num is
		''' one of the DataTable key columns.
		''' </summary>
		<DataField("vehicle_num")> _
		<DataMember(Name:="VehicleNum", EmitDefaultValue:=False)> _
		Protected m_VehicleNum As Integer

		<DataField("packagepart_num")> _
		<DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)> _
		Protected m_PackagePartNum As Integer

		''' <summary>
		''' Private, unlike the protected fields, and part of the table key, so changing it through
		''' the property changes which row this object stands for.
		''' </summary>
		<DataField("vehiclenonownedcode_id")> _
		<DataMember(Name:="VehicleNonOwnedCodeId", EmitDefaultValue:=False)> _
		Private m_VehicleNonOwnedCodeId As Integer

		<DataField("vehiclenonowned_answer")> _
		<DataMember(Name:="VehicleNonOwnedAnswer", EmitDefaultValue:=False)> _
		Private m_VehicleNonOwnedAnswer As Integer

		Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Returns this record's own key member name, the same name the UnitNum setter passes to
        ''' SetFieldValue.
        ''' </summary>
        Public Function ParentUnitNumPropertyName() As String Implements IPDetObjWithUnitNum.ParentUnitNumPropertyName
            Return "VehicleNonOwnedNum"
        End Function

        Public Function ParentUnitNumFieldName() As String Implements IPDetObjWithUnitNum.ParentUnitNumFieldName
            Return "vehiclenonowned_num"
        End Function

        Public Sub SetParentNums(parentDatas() As ParentData) Implements IPDetObjWithUnitNum.SetParentNums
        End Sub

        Public Property UnitNum As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
            Get
                ' Created on first read, so UnitNum never returns Nothing.
                If m_VehicleNonOwnedNum Is Nothing Then m_VehicleNonOwnedNum = New IdValue
                Return m_VehicleNonOwnedNum
            End Get
            Set(value As IdValue)
                SetFieldValue(m_VehicleNonOwnedNum, value, "VehicleNonOwnedNum", True)
            End Set
        End Property

        Public Property VehicleNum As Integer
            Get
                Return m_VehicleNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_VehicleNum, value, "VehicleNum", True)
            End Set
        End Property

        Public Property PackagePartNum As Integer Implements IPDetObjWithPackagePartNum.PackagePartNum
            Get
                Return (m_PackagePartNum)
            End Get
            Set(value As Integer)
                SetFieldValue(m_PackagePartNum, value, "PackagePartNum", True)
            End Set
        End Property

        Public Property VehicleNonOwnedCodeId As Integer
			Get
				Return m_VehicleNonOwnedCodeId
			End Get
			Set(value As Integer)
				SetFieldValue(m_VehicleNonOwnedCodeId, value, "VehicleNonOwnedCodeId", True)
			End Set
		End Property

		Public Property VehicleNonOwnedAnswer As Integer
			Get
				Return m_VehicleNonOwnedAnswer
			End Get
			Set(value As Integer)
				SetFieldValue(m_VehicleNonOwnedAnswer, value, "VehicleNonOwnedAnswer", True)
			End Set
		End Property

	End Class

End Namespace
