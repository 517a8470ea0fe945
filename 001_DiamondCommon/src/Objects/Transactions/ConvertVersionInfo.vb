' Defines two serializable data carriers for policy transactions. AutomaticCancelInfo holds a
' policy's identifiers, two dates, a user id and several cancellation flags. ConvertVersionInfo
' holds the old and new version ids of a conversion, together with a version type, a unit number
' and a renewal-dates flag. Both classes inherit InsObject and follow one pattern: each property
' reads its backing field directly and writes through the inherited SetFieldValue, passing its own
' name. Because every data member uses EmitDefaultValue:=False, zero integers, False flags and
' unset dates are left out of the serialized output and come back as their defaults.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Transactions

    ''' <summary>
    ''' A property bag with no logic: callers set the flags and dates, and the serializer carries
    ''' them. Since a False flag is omitted from the output, a receiver cannot tell an explicit
    ''' False from a member that was never sent.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class AutomaticCancelInfo : Inherits InsObject

        Public Sub New()

        End Sub

        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_PolicyId, value, "PolicyId")
            End Set
        End Property
        ''' <summary>
        ''' Only this field is Protected and carries a DataField mapping besides its DataMember; the
        ''' other fields are private and serialized only.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False), DataField("policy_id")> _
        Protected m_PolicyId As Integer

        Public Property PolicyImageNum() As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_PolicyImageNum, value, "PolicyImageNum")
            End Set
        End Property
        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> _
        Private m_PolicyImageNum As Integer

        Public Property SystemDate() As Date
            Get
                Return m_SystemDate
            End Get
            Set(ByVal value As Date)
                SetFieldValue(Of Date)(m_SystemDate, value, "SystemDate")
            End Set
        End Property
        <DataMember(Name:="SystemDate", EmitDefaultValue:=False)> _
        Private m_SystemDate As Date

        Public Property UsersId() As Integer
            Get
                Return m_UsersId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_UsersId, value, "UsersId")
            End Set
        End Property
        <DataMember(Name:="UsersId", EmitDefaultValue:=False)> _
        Private m_UsersId As Integer

        Public Property CancelOnCarryDate() As Boolean
            Get
                Return m_CancelOnCarryDate
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(Of Boolean)(m_CancelOnCarryDate, value, "CancelOnCarryDate")
            End Set
        End Property
        <DataMember(Name:="CancelOnCarryDate", EmitDefaultValue:=False)> _
        Private m_CancelOnCarryDate As Boolean

        Public Property FlatCancelRenewal() As Boolean
            Get
                Return m_FlatCancelRenewal
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(Of Boolean)(m_FlatCancelRenewal, value, "FlatCancelRenewal")
            End Set
        End Property
        <DataMember(Name:="FlatCancelRenewal", EmitDefaultValue:=False)> _
        Private m_FlatCancelRenewal As Boolean

        Public Property ExpireCancelRenewal() As Boolean
            Get
                Return m_ExpireCancelRenewal
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(Of Boolean)(m_ExpireCancelRenewal, value, "ExpireCancelRenewal")
            End Set
        End Property
        <DataMember(Name:="ExpireCancelRenewal", EmitDefaultValue:=False)> _
        Private m_ExpireCancelRenewal As Boolean

        Public Property TransactionEffectiveDate() As Date
            Get
                Return m_TransactionEffectiveDate
            End Get
            Set(ByVal value As Date)
                SetFieldValue(Of Date)(m_TransactionEffectiveDate, value, "TransactionEffectiveDate")
            End Set
        End Property
        <DataMember(Name:="TransactionEffectiveDate", EmitDefaultValue:=False)> _
        Private m_TransactionEffectiveDate As Date

        Public Property CancelOnDueDate() As Boolean
            Get
                Return m_CancelOnDueDate
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(Of Boolean)(m_CancelOnDueDate, value, "CancelOnDueDate")
            End Set
        End Property
        <DataMember(Name:="CancelOnDueDate", EmitDefaultValue:=False)> _
        Private m_CancelOnDueDate As Boolean

        Public Property FlatCancelNewBusiness() As Boolean
            Get
                Return m_FlatCancelNewBusiness
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(Of Boolean)(m_FlatCancelNewBusiness, value, "FlatCancelNewBusiness")
            End Set
        End Property
        <DataMember(Name:="FlatCancelNewBusiness", EmitDefaultValue:=False)> _
        Private m_FlatCancelNewBusiness As Boolean


    End Class


	<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
	Public Class ConvertVersionInfo : Inherits InsObject

		Public Sub New()

		End Sub

		''' <summary>
		''' Assigns the backing fields directly, not through the property setters, so SetFieldValue
		''' is not called for these initial values. The enum is stored as its Integer value, unitNum
		''' defaults to -1, and the Boolean becomes 1 or 0 through Convert.ToInt32. For example, New
		''' ConvertVersionInfo(5, 7, vt, , True) leaves UnitNum at -1 and NewVersionUsedRenewalDates
		''' at 1.
		''' </summary>
		Sub New(ByVal oldVersionId As Integer, ByVal newVersionId As Integer, ByVal versionType As Enums.Transactions.VersionType, Optional ByVal unitNum As Integer = -1, Optional newVersionUsedRenewalDates As Boolean = False)
			m_OldVersionId = oldVersionId
			m_NewVersionId = newVersionId
			m_VersionType = versionType
			m_UnitNum = unitNum
			m_NewVersionUsedRenewalDates = Convert.ToInt32(newVersionUsedRenewalDates)
		End Sub

		Public Property OldVersionId() As Integer
			Get
				Return m_OldVersionId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_OldVersionId, value, "OldVersionId")
			End Set
		End Property
		<DataMember(Name:="OldVersionId", EmitDefaultValue:=False)> _
		Private m_OldVersionId As Integer

		Public Property NewVersionId() As Integer
			Get
				Return m_NewVersionId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_NewVersionId, value, "NewVersionId")
			End Set
		End Property
		<DataMember(Name:="NewVersionId", EmitDefaultValue:=False)> _
		Private m_NewVersionId As Integer

		''' <summary>
		''' Exposed as Integer even though the constructor takes a VersionType enum, so any integer
		''' can be set here with no enum check.
		''' </summary>
		Public Property VersionType() As Integer
			Get
				Return m_VersionType
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_VersionType, value, "VersionType")
			End Set
		End Property
		<DataMember(Name:="VersionType", EmitDefaultValue:=False)> _
		Private m_VersionType As Integer

		Public Property UnitNum() As Integer
			Get
				Return m_UnitNum
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_UnitNum, value, "UnitNum")
			End Set
		End Property
		''' <summary>
		''' The serialized member name differs from the property name, so consumers of the wire
		''' format must look for OptionalUnitNum. The constructor's -1 is written out, but a 0 is
		''' omitted, and a missing member deserializes as 0 rather than -1.
		''' </summary>
		<DataMember(Name:="OptionalUnitNum", EmitDefaultValue:=False)>
		Private m_UnitNum As Integer


		''' <summary>
		''' A Boolean stored as an Integer: the constructor gives 1 for True and 0 for False, and
		''' the 0 case is omitted from serialized output.
		''' </summary>
		Public Property NewVersionUsedRenewalDates As Integer
			Get
				Return m_NewVersionUsedRenewalDates
			End Get
			Set(value As Integer)
				SetFieldValue(Of Integer)(m_NewVersionUsedRenewalDates, value, "NewVersionUsedRenewalDates")
			End Set
		End Property
		<DataMember(Name:="NewVersionUsedRenewalDates", EmitDefaultValue:=False)>
		Private m_NewVersionUsedRenewalDates As Integer

	End Class

End Namespace
