' Holds one row of the SalvageAuctionEnhancement table, addressed by claim control id, vehicle
' number, auction number and enhancement number. Each row carries a code, a description, a request
' date and a completed date. The four address fields are set by plain assignment, and the rest go
' through the inherited SetFieldValue2. Before each write, the serialization callbacks set blank
' strings and empty dates to nothing so EmitDefaultValue:=False omits them. After writing and
' after reading, the callbacks put them back to String.Empty and empty dates.
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Policy
Imports Newtonsoft.Json

Namespace Objects.Claims.Salvage
''' <summary>
''' A customized option to change the auction owner's pricing
''' </summary>
<DataTable("Connection_Company", "SalvageAuctionEnhancement", "", "claimcontrol_id", "claimcontrolvehicle_num", "salvageauction_num", "salvageauctionenhancement_num")>
<Serializable()>
<DataContract(Name:="SalvageAuctionEnhancement", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
Public Class SalvageAuctionEnhancement
    Inherits InsTableObject
    ''' <summary>
    ''' This field and the next three map to the columns listed in the DataTable attribute. A value
    ''' of 0 is left out on write because EmitDefaultValue is False.
    ''' </summary>
    <DataField("claimcontrol_id")>
    <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
    Protected m_ClaimControlId As Int32
    <DataField("claimcontrolvehicle_num")>
    <DataMember(Name:="ClaimControlVehicleNum", EmitDefaultValue:=False)>
    Protected m_ClaimControlVehicleNum As Int32
    ''' <summary>
    ''' Byte caps the auction number at 255, and the Int16 below caps the enhancement number at
    ''' 32767.
    ''' </summary>
    <DataField("salvageauction_num")>
    <DataMember(Name:="SalvageAuctionNum", EmitDefaultValue:=False)>
    Protected m_SalvageAuctionNum As Byte
    <DataField("salvageauctionenhancement_num")>
    <DataMember(Name:="SalvageAuctionEnhancementNum", EmitDefaultValue:=False)>
    Protected m_SalvageAuctionEnhancementNum As Int16
    <DataField("code")>
    <DataMember(Name:="Code", EmitDefaultValue:=False)>
    Protected m_Code As String = String.Empty
    ''' <summary>
    ''' The data member is named Description while the column is dscr, so the contract name and the
    ''' column name differ for this field.
    ''' </summary>
    <DataField("dscr")>
    <DataMember(Name:="Description", EmitDefaultValue:=False)>
    Protected m_Description As String = String.Empty
    ''' <summary>
    ''' Neither date field has an initializer. The callbacks below call SetToEmpty on them only when
    ''' IsNothing reports true.
    ''' </summary>
    <DataField("request_date")>
    <DataMember(Name:="RequestDate", EmitDefaultValue:=False)>
    Protected m_RequestDate As InsDateTime
    <DataField("completed_date")>
    <DataMember(Name:="CompletedDate", EmitDefaultValue:=False)>
    Protected m_CompletedDate As InsDateTime

    Public Property ClaimControlId() As Int32
        Get
            Return m_ClaimControlId
        End Get
        Set(ByVal value As Int32)
            m_ClaimControlId = value
        End Set
    End Property

    Public Property ClaimControlVehicleNum() As Int32
        Get
            Return m_ClaimControlVehicleNum
        End Get
        Set(ByVal value As Int32)
            m_ClaimControlVehicleNum = value
        End Set
    End Property

    Public Property SalvageAuctionNum() As Byte
        Get
            Return m_SalvageAuctionNum
        End Get
        Set(ByVal value As Byte)
            m_SalvageAuctionNum = value
        End Set
    End Property

    Public Property SalvageAuctionEnhancementNum() As Int16
        Get
            Return m_SalvageAuctionEnhancementNum
        End Get
        Set(ByVal value As Int16)
            m_SalvageAuctionEnhancementNum = value
        End Set
    End Property

    Public Property Code() As String
        Get
            Return m_Code
        End Get
        Set(ByVal value As String)
            ' Goes through SetFieldValue2, as do Description and both dates. The four numbered
            ' properties above assign directly.
            SetFieldValue2(m_Code, value)
        End Set
    End Property

    Public Property Description() As String
        Get
            Return m_Description
        End Get
        Set(ByVal value As String)
            SetFieldValue2(m_Description, value)
        End Set
    End Property

    Public Property RequestDate() As InsDateTime
        Get
            Return m_RequestDate
        End Get
        Set(ByVal value As InsDateTime)
            SetFieldValue2(m_RequestDate, value)
        End Set
    End Property

    Public Property CompletedDate() As InsDateTime
        Get
            Return m_CompletedDate
        End Get
        Set(ByVal value As InsDateTime)
            SetFieldValue2(m_CompletedDate, value)
        End Set
    End Property

    ' Serialization Hooks

#Region "Serialization Hooks"
#Region "Legacy"
    ''' <summary>
    ''' Before writing, a code or description that is Nothing, empty or only whitespace becomes
    ''' Nothing and is left out. For example, a code holding a single tab is dropped and, once
    ''' OnSerializedMethod runs, reads as String.Empty. Each date is set to nothing when its IsEmpty
    ''' reports true.
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(context As StreamingContext)
        If String.IsNullOrWhiteSpace(m_Code) Then
            m_Code = Nothing
        End If
        If String.IsNullOrWhiteSpace(m_Description) Then
            m_Description = Nothing
        End If
        If m_RequestDate.IsEmpty() Then
            m_RequestDate.SetToNothing()
        End If
        If m_CompletedDate.IsEmpty() Then
            m_CompletedDate.SetToNothing()
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Undoes OnSerializingMethod right after writing, so the object keeps returning String.Empty
    ''' and empty dates to callers instead of Nothing.
    ''' </summary>
    <OnSerialized()>
    Friend Sub OnSerializedMethod(context As StreamingContext)
        If m_Code Is Nothing Then
            m_Code = String.Empty
        End If
        If m_Description Is Nothing Then
            m_Description = String.Empty
        End If
        If m_RequestDate.IsNothing() Then
            m_RequestDate.SetToEmpty()
        End If
        If m_CompletedDate.IsNothing() Then
            m_CompletedDate.SetToEmpty()
        End If
    End Sub

    ''' <summary>
    ''' Members absent from the read data are still Nothing, because the serializer does not run
    ''' field initializers. This gives them the same defaults as a new instance.
    ''' </summary>
    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(context As StreamingContext)
        If m_Code Is Nothing Then
            m_Code = String.Empty
        End If
        If m_Description Is Nothing Then
            m_Description = String.Empty
        End If
        If m_RequestDate.IsNothing() Then
            m_RequestDate.SetToEmpty()
        End If
        If m_CompletedDate.IsNothing() Then
            m_CompletedDate.SetToEmpty()
        End If
    End Sub
#End Region

End Class
End Namespace
