' Holds one filing record for a policy image and driver as a serializable data contract, mapping
' each field to a column through DataField and to a contract name through DataMember. Every setter
' passes through the inherited SetFieldValue with the member's contract name. The unit-number
' interface members point that machinery at the filing history number. Three serialization
' callbacks cooperate: blank text and an empty import date are cleared just before writing so the
' EmitDefaultValue:=False members can be left out, then restored after writing and after reading
' so callers see empty strings instead of Nothing.
Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes

Namespace Objects.Policy

    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable(),
        DataTable("Connection_Company", "FilingHistory", "",
                  {"policy_id", "policyimage_num", "driver_num", "filinghistory_num"})>
    Public Class FilingHistory
        Inherits InsPolicyDetailTableObject
        Implements Interfaces.IPDetObjWithPackagePartNum, Interfaces.IPDetObjWithUnitNum

#Region " Fields "
        ''' <summary>
        ''' Doubles as the unit number exposed through IObjWithUnitNum. It may be Nothing until
        ''' UnitNum is read, because that getter creates it on demand.
        ''' </summary>
        <DataField("filinghistory_num"), DataMember(Name:="FilingHistoryNum", EmitDefaultValue:=False)>
        Protected m_FilingHistoryNum As IdValue

        <DataField("driver_num"), DataMember(Name:="DriverNum", EmitDefaultValue:=False)>
        Protected m_DriverNum As IdValue

        <DataField("packagepart_num"), DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)>
        Protected m_PackagePartNum As Integer

        <DataField("renewal_ver"), DataMember(Name:="RenewalVer", EmitDefaultValue:=False)>
        Protected m_RenewalVer As Integer

        <DataField("filingactiontype_id"), DataMember(Name:="FilingActionTypeId", EmitDefaultValue:=False)>
        Protected m_FilingActionTypeId As Integer

        <DataField("import_export_date"), DataMember(Name:="ImportExportDate", EmitDefaultValue:=False)>
        Protected m_ImportExportDate As InsDateTime

        <DataField("filingrequiredtype_id"), DataMember(Name:="FilingRequiredTypeId", EmitDefaultValue:=False)>
        Protected m_FilingRequiredTypeId As Integer

        <DataField("filingstatustype_id"), DataMember(Name:="FilingStatusTypeId", EmitDefaultValue:=False)>
        Protected m_FilingStatusTypeId As Integer

        ''' <summary>
        ''' Starts as an empty string rather than Nothing, and the serialization callbacks restore
        ''' that after each write or read.
        ''' </summary>
        <DataField("error_code"), DataMember(Name:="ErrorCode", EmitDefaultValue:=False)>
        Protected m_ErrorCode As String = String.Empty

        <DataField("error_description"), DataMember(Name:="ErrorDescription", EmitDefaultValue:=False)>
        Protected m_ErrorDescription As String = String.Empty


#End Region

        ''' <summary>
        ''' Returns the name used for m_FilingHistoryNum in its DataMember and in UnitNum's setter,
        ''' which ties the unit-number interface to the filing history number.
        ''' </summary>
        Public Function ParentUnitNumPropertyName() As String Implements Interfaces.IPDetObjWithUnitNum.ParentUnitNumPropertyName

            Return "FilingHistoryNum"

        End Function

        ''' <summary>
        ''' Returns the column name for the unit number; it matches the DataField name
        ''' filinghistory_num apart from letter case.
        ''' </summary>
        Public Function ParentUnitNumFieldName() As String Implements Interfaces.IPDetObjWithUnitNum.ParentUnitNumFieldName
            Return "FilingHistory_num"
        End Function

        Public Sub SetParentNums(ByVal parentDatas As ParentData()) Implements Interfaces.IPDetObjWithUnitNum.SetParentNums
        End Sub

#Region "Properties"

        ''' <summary>
        ''' Reading never yields Nothing: a missing number is replaced by a new IdValue that is
        ''' stored, so repeated reads return the same instance until the setter replaces it.
        ''' </summary>
        Public Property UnitNum() As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
            Get
                If m_FilingHistoryNum Is Nothing Then
                    m_FilingHistoryNum = New IdValue()
                End If

                Return m_FilingHistoryNum
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(m_FilingHistoryNum, value, "FilingHistoryNum")
            End Set
        End Property

        ''' <summary>
        ''' Follows the same create-on-read rule as UnitNum, so callers can use the driver number
        ''' without a null check.
        ''' </summary>
        Public Property DriverNum() As IdValue
            Get
                If m_DriverNum Is Nothing Then
                    m_DriverNum = New IdValue()
                End If

                Return m_DriverNum
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(m_DriverNum, value, "DriverNum")
            End Set
        End Property


        Public Property PackagePartNum() As Integer Implements Interfaces.IPDetObjWithPackagePartNum.PackagePartNum
            Get
                Return m_PackagePartNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_PackagePartNum, value, "PackagePartNum")
            End Set
        End Property

        Public Property RenewalVer() As Integer
            Get
                Return m_RenewalVer
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_RenewalVer, value, "RenewalVer")
            End Set
        End Property

        Public Property FilingActionTypeId() As Integer
            Get
                Return m_FilingActionTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_FilingActionTypeId, value, "FilingActionTypeId")
            End Set
        End Property

        ''' <summary>
        ''' Unlike the IdValue properties, this getter creates nothing and returns the field as it
        ''' stands.
        ''' </summary>
        Public Property ImportExportDate() As InsDateTime
            Get
                Return m_ImportExportDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_ImportExportDate, value, "ImportExportDate")
            End Set
        End Property

        Public Property FilingRequiredTypeId() As Integer
            Get
                Return m_FilingRequiredTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_FilingRequiredTypeId, value, "FilingRequiredTypeId")
            End Set
        End Property

        Public Property FilingStatusTypeId() As Integer
            Get
                Return m_FilingStatusTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_FilingStatusTypeId, value, "FilingStatusTypeId")
            End Set
        End Property

        Public Property ErrorCode() As String
            Get
                Return m_ErrorCode
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ErrorCode, value, "ErrorCode") ' "ErrorCode" is the same name as the Property
            End Set
        End Property

        Public Property ErrorDescription() As String
            Get
                Return m_ErrorDescription
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ErrorDescription, value, "ErrorDescription") ' "ErrorDescription" is the same name as the Property
            End Set
        End Property
#End Region 'Properties

#Region " Serialization Methods "

        ''' <summary>
        ''' Runs just before writing. Empty or whitespace-only text becomes Nothing so ErrorCode and
        ''' ErrorDescription are omitted, and an empty import date is switched to its nothing state.
        ''' For example, an ErrorCode of "  " is left out of the output and reads as "" afterward,
        ''' so the spaces are lost.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_ErrorCode) Then m_ErrorCode = Nothing
            If String.IsNullOrWhiteSpace(m_ErrorDescription) Then m_ErrorDescription = Nothing
            If m_ImportExportDate.IsEmpty Then m_ImportExportDate.SetToNothing()
        End Sub

        ''' <summary>
        ''' Runs after writing and undoes the clearing on the live object, assigning fields directly
        ''' rather than through SetFieldValue.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_ErrorCode Is Nothing Then m_ErrorCode = String.Empty
            If m_ErrorDescription Is Nothing Then m_ErrorDescription = String.Empty
            If m_ImportExportDate.IsNothing Then m_ImportExportDate.SetToEmpty()
        End Sub

        ''' <summary>
        ''' Deserialization skips field initializers, so members absent from the input leave the
        ''' strings as Nothing and the date in its nothing state. This turns them back into empty
        ''' values.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_ErrorCode Is Nothing Then m_ErrorCode = String.Empty
            If m_ErrorDescription Is Nothing Then m_ErrorDescription = String.Empty
            If m_ImportExportDate.IsNothing Then m_ImportExportDate.SetToEmpty()
        End Sub

#End Region 'Serialization Methods
    End Class

End Namespace
