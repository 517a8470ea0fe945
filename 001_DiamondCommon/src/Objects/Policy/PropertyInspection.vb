' Holds one property inspection's data and maps each field to a storage name through DataField and
' a wire name through DataMember. Every setter passes the new value and its wire name to the
' inherited SetFieldValue. UnitNum exposes the inspection number to the unit-number interface,
' which locates that field by the strings ParentUnitNumPropertyName and ParentUnitNumFieldName
' return. The three serialization hooks run around each write and after each read. Before writing,
' a blank description becomes Nothing and empty dates are marked with SetToNothing. After writing
' and after reading, both are put back, so the live object holds String.Empty and empty dates
' rather than Nothing.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Policy
    ''' <summary>
    ''' The storage names listed here include location_num and propertyinspection_num, the same
    ''' strings used by the LocationNum field and returned by ParentUnitNumFieldName.
    ''' </summary>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <Serializable()>
    <DataTable("Connection_Company", "PropertyInspection", "", "policy_id", "policyimage_num", "location_num", "propertyinspection_num")>
    Public Class PropertyInspection
        Inherits InsPolicyDetailTableObject
        Implements IPDetObjWithPackagePartNum
        Implements IPDetObjWithUnitNum

#Region "Data Members"

        ''' <summary>
        ''' Private, unlike most fields here, so derived types reach it only through UnitNum. With
        ''' EmitDefaultValue False, a Nothing value is left out of the written data.
        ''' </summary>
        <DataField("propertyinspection_num")>
        <DataMember(Name:="PropertyInspectionNum", EmitDefaultValue:=False)>
        Private m_PropertyInspectionNum As IdValue

        <DataField("packagepart_num")>
        <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)>
        Protected m_PackagePartNum As Integer

        <DataField("dscr")>
        <DataMember(Name:="Description", EmitDefaultValue:=False)>
        Protected m_Description As String = String.Empty

        <DataField("order_date")>
        <DataMember(Name:="OrderDate", EmitDefaultValue:=False)>
        Protected m_OrderDate As InsDateTime

        <DataField("propertyinspectionconditionproblem_id")>
        <DataMember(Name:="ConditionProblemId", EmitDefaultValue:=False)>
        Protected m_ConditionProblemId As Integer

        <DataField("propertyinspectionitvproblem_id")>
        <DataMember(Name:="ITVProblemId", EmitDefaultValue:=False)>
        Protected m_ITVProblemId As Integer

        <DataField("propertyinspectionvacantsale_id")>
        <DataMember(Name:="VacantSaleId", EmitDefaultValue:=False)>
        Protected m_VacantSaleId As Integer

        <DataField("propertyinspectionvendor_id")>
        <DataMember(Name:="VendorId", EmitDefaultValue:=False)>
        Protected m_VendorId As Integer

        <DataField("review_date")>
        <DataMember(Name:="ReviewDate", EmitDefaultValue:=False)>
        Protected m_ReviewDate As InsDateTime


        ''' <summary>
        ''' Unlike the inspection number, this IdValue is never created on demand, so LocationNum
        ''' can return Nothing until a value is set or read in.
        ''' </summary>
        <DataField("location_num")>
        <DataMember(Name:="LocationNum", EmitDefaultValue:=False)>
        Private m_LocationNum As IdValue

#End Region

#Region "ParentNum Setting"

        ''' <summary>
        ''' Must stay equal to the DataMember name of m_PropertyInspectionNum and to the name
        ''' UnitNum passes to SetFieldValue, because all three identify the same field.
        ''' </summary>
        Public Function ParentUnitNumPropertyName() As String Implements IPDetObjWithUnitNum.ParentUnitNumPropertyName
            Return "PropertyInspectionNum"
        End Function

        ''' <summary>
        ''' Must stay equal to the DataField name of m_PropertyInspectionNum.
        ''' </summary>
        Public Function ParentUnitNumFieldName() As String Implements IPDetObjWithUnitNum.ParentUnitNumFieldName
            Return "propertyinspection_num"
        End Function

        ''' <summary>
        ''' Takes no action: no field is changed by the parent data passed in.
        ''' </summary>
        Public Sub SetParentNums(ByVal parentDatas() As ParentData) Implements IPDetObjWithUnitNum.SetParentNums
        End Sub

#End Region

#Region "Public Properties"

        Public Property UnitNum As IdValue Implements IPDetObjWithUnitNum.UnitNum
            Get
                ' Creates the IdValue on first read, so callers of UnitNum never get Nothing, even
                ' when the inspection number was absent from the data read in.
                If (m_PropertyInspectionNum Is Nothing) Then
                    m_PropertyInspectionNum = New IdValue()
                End If
                Return m_PropertyInspectionNum
            End Get
            Set(value As IdValue)
                SetFieldValue(m_PropertyInspectionNum, value, "PropertyInspectionNum")
            End Set
        End Property

        Public Property PackagePartNum() As Integer Implements IPDetObjWithPackagePartNum.PackagePartNum
            Get
                Return m_PackagePartNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_PackagePartNum, value, "PackagePartNum")
            End Set
        End Property

        Public Property Description As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Description, value, "Description")
            End Set
        End Property

        Public Property OrderDate As InsDateTime
            Get
                Return m_OrderDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_OrderDate, value, "OrderDate")
            End Set
        End Property

        Public Property ConditionProblemId As Integer
            Get
                Return m_ConditionProblemId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ConditionProblemId, value, "ConditionProblemId")
            End Set
        End Property

        Public Property ITVProblemId As Integer
            Get
                Return m_ITVProblemId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ITVProblemId, value, "ITVProblemId")
            End Set
        End Property

        Public Property VacantSaleId As Integer
            Get
                Return m_VacantSaleId
            End Get
            Set(value As Integer)
                SetFieldValue(m_VacantSaleId, value, "VacantSaleId")
            End Set
        End Property

        Public Property VendorId As Integer
            Get
                Return m_VendorId
            End Get
            Set(value As Integer)
                SetFieldValue(m_VendorId, value, "VendorId")
            End Set
        End Property

        Public Property ReviewDate As InsDateTime
            Get
                Return m_ReviewDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_ReviewDate, value, "ReviewDate")
            End Set
        End Property


        Public Property LocationNum As IdValue
            Get
                Return m_LocationNum
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(m_LocationNum, value, "LocationNum")
            End Set
        End Property


#End Region

#Region "Serialization Events"

        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' With EmitDefaultValue False a Nothing string is left out of the output, so a blank
            ' or whitespace-only description, such as three spaces, is not written at all.
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
            If m_OrderDate.IsEmpty Then
                m_OrderDate.SetToNothing()
            End If
            If m_ReviewDate.IsEmpty Then
                m_ReviewDate.SetToNothing()
            End If
        End Sub

        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Runs after writing. Because the value was set to Nothing just before, a description
            ' of three spaces comes back as String.Empty, not as the original spaces.
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_OrderDate.IsNothing Then
                m_OrderDate.SetToEmpty()
            End If

            If m_ReviewDate.IsNothing Then
                m_ReviewDate.SetToEmpty()
            End If
        End Sub

        <OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' A description left out of the data read in arrives as Nothing, because field
            ' initializers do not run during data contract deserialization, so it is reset to
            ' String.Empty here.
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_OrderDate.IsNothing Then
                m_OrderDate.SetToEmpty()
            End If
            If m_ReviewDate.IsNothing Then
                m_ReviewDate.SetToEmpty()
            End If
        End Sub

#End Region

    End Class
End Namespace
