' Links one aircraft on a policy image to one aircraft use type and carries that use type's
' description and code together with a collection of Condition objects. On the wire the contract
' is named AircraftAircraftUseTypeLink, not AircraftUse; DataLoader and DataTable use the same
' name for the table, and DataTable lists the four DataField columns declared here. Conditions can
' be reached through its own lazily created property and through the Children registry, and both
' paths lead to the same field. The IPDetObjWithUnitNum members keep no state, apart from two
' functions that return fixed names.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Attributes
Imports System.Drawing
Imports System.Linq
Imports Diamond.Common.Objects.Mortgage
Namespace Objects.Policy
<Serializable()>
<DataContract(Name:="AircraftAircraftUseTypeLink", Namespace:="http://www.ralrolor.com/common/objects/1.0")>
<KnownType(GetType(Condition))>
<DataLoader("Connection_Company", "AircraftAircraftUseTypeLink")>
<DataTable("connection_company", "AircraftAircraftUseTypeLink", "", "policy_id", "policyimage_num", "aircraft_num", "aircraftusetype_id")>
Partial Public Class AircraftUse
    Inherits InsPolicyDetailTableObject
    Implements Interfaces.IPDetObjWithUnitNum

    ''' <summary>
    ''' m_AircraftUseTypeDscr and m_AircraftUseCode have no initializers, so both start as Nothing.
    ''' </summary>
    Public Sub New()
    End Sub

    <DataField("aircraft_num")>
    <DataMember(Name:="AircraftNum", EmitDefaultValue:=False)>
    Protected m_AircraftNum As Integer

    Public Property AircraftNum() As Integer
        Get
            Return m_AircraftNum
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(m_AircraftNum, Value, "AircraftNum")
        End Set
    End Property


    <DataField("aircraftusetype_id")>
    <DataMember(Name:="AircraftUseTypeId", EmitDefaultValue:=False)>
    Protected m_AircraftUseTypeId As Integer

    Public Property AircraftUseTypeId() As Integer
        Get
            Return m_AircraftUseTypeId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(m_AircraftUseTypeId, Value, "AircraftUseTypeId")
        End Set
    End Property

    <DataField("policy_id")>
    <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
    Protected m_PolicyId As Integer
    ''' <summary>
    ''' PolicyId and PolicyImageNum override base properties but are backed by fields declared here,
    ''' each with its own DataField and DataMember.
    ''' </summary>
    Public Overrides Property PolicyId() As Integer
        Get
            Return m_PolicyId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(m_PolicyId, Value, "PolicyId")
        End Set
    End Property

    <DataField("policyimage_num")>
    <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
    Protected m_PolicyImageNum As Integer
    Public Overrides Property PolicyImageNum() As Integer
        Get
            Return m_PolicyImageNum
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(m_PolicyImageNum, Value, "PolicyImageNum")
        End Set
    End Property


    <DataMember(Name:="AircraftUseTypeDscr", EmitDefaultValue:=False)>
    Protected m_AircraftUseTypeDscr As String
    Public Property AircraftUseTypeDscr() As String
        Get
            Return m_AircraftUseTypeDscr
        End Get
        Set(ByVal Value As String)
            SetFieldValue(m_AircraftUseTypeDscr, Value, "AircraftUseTypeDscr")
        End Set
    End Property


    ''' <summary>
    ''' AircraftUseCode has no DataField and is not in the callbacks, so it stays Nothing until it
    ''' is set, and a Nothing value is omitted on write.
    ''' </summary>
    <DataMember(Name:="AircraftUseCode", EmitDefaultValue:=False)>
    Protected m_AircraftUseCode As String
    Public Property AircraftUseCode() As String
        Get
            Return m_AircraftUseCode
        End Get
        Set(ByVal Value As String)
            SetFieldValue(m_AircraftUseCode, Value, "AircraftUseCode")
        End Set
    End Property

#Region " Ignore Implementation of IPDetObjWithUnitNum "
    ''' <summary>
    ''' Returns Nothing on every read and discards any assigned value, so IObjWithUnitNum callers
    ''' get no unit number from this class.
    ''' </summary>
    Public Property UnitNum() As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
        Get
            Return Nothing
        End Get
        Set(ByVal value As IdValue)
        End Set
    End Property
#End Region

#Region " Conditions "

    Public Property Conditions() As InsCollection(Of Condition)
        Get
            ' Created on first read, so the getter never returns Nothing; reading Conditions
            ' before a write turns a missing collection into an empty one that is then serialized.
            If m_Conditions Is Nothing Then m_Conditions = New InsCollection(Of Condition)
            Return m_Conditions
        End Get
        Set(ByVal Value As InsCollection(Of Condition))
            SetFieldValue(m_Conditions, Value, "Conditions", False)
        End Set
    End Property

#End Region '/ Conditions

#Region " Children Objects "

    ''' <summary>
    ''' NonSerialized keeps the registry out of binary serialization, so after a read it is Nothing
    ''' and the Children getter builds it again.
    ''' </summary>
    <NonSerialized()> Private m_Children As Children(Of AircraftUse)
    <DataMember(Name:="Conditions", EmitDefaultValue:=False)>
    Protected m_Conditions As InsCollection(Of Condition)
    Public Overrides ReadOnly Property Children As Children
        Get
            ' Built once for each instance, the registry wraps the base class children and adds
            ' Conditions with getter and setter delegates, so an assignment made through the
            ' registry passes through the Conditions property and its SetFieldValue call.
            If m_Children Is Nothing Then
                m_Children = New Children(Of AircraftUse)(MyBase.Children)
                m_Children.Add(Of InsCollection(Of Condition))("Conditions", Function(x) x.Conditions, Sub(x, Y) x.Conditions = Y)
            End If
            Return m_Children
        End Get
    End Property

#End Region

#Region "Serialization Handlers"

    'On serializing, prevent empty strings from getting sent over to the client
    <OnSerializing()>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        ' For example, a description of " " is written as missing, and the object holds
        ' String.Empty once OnSerializedMethod has run.
        If String.IsNullOrWhiteSpace(m_AircraftUseTypeDscr) Then
            m_AircraftUseTypeDscr = Nothing
        End If
    End Sub

    'After serializing, reset nulls back to empty strings
    <OnSerialized()>
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        ' Also turns a description left at Nothing by the constructor into String.Empty after any
        ' write.
        If m_AircraftUseTypeDscr Is Nothing Then
            m_AircraftUseTypeDscr = String.Empty
        End If
    End Sub

    'After deserializing, reset nulls back to empty strings
    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        If m_AircraftUseTypeDscr Is Nothing Then
            m_AircraftUseTypeDscr = String.Empty
        End If
    End Sub

#End Region

  
    ''' <summary>
    ''' Ignores its argument and changes no field.
    ''' </summary>
    Public Sub SetParentNums(ParentDatas As ParentData()) Implements Interfaces.IPDetObjWithUnitNum.SetParentNums
    End Sub

    Public Function ParentUnitNumPropertyName() As String Implements Interfaces.IPDetObjWithUnitNum.ParentUnitNumPropertyName
        Return "AircraftUseNum"
    End Function

    Public Function ParentUnitNumFieldName() As String Implements Interfaces.IPDetObjWithUnitNum.ParentUnitNumFieldName
        ' Returns the column bound to AircraftUseTypeId.
        Return "aircraftusetype_id"
    End Function


End Class
End Namespace
