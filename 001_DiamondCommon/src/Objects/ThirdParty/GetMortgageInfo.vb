Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.ThirdParty
    ''' <summary>
    ''' Lookup details for one additional interest, together with its location number, name id and
    ''' vehicle number.
    ''' </summary>
    <Serializable()> _
    Public Class GetMortgageInfo
        Inherits InsObject

#Region " Class Member Declarations "

        ''' <summary>
        ''' With EmitDefaultValue False, an integer member holding 0 is left out of the serialized
        ''' payload and comes back as 0 when read, so 0 and "absent" cannot be told apart. The same
        ''' holds for every integer member below.
        ''' </summary>
        <DataField("additionalinterest_num"), DataMember(Name:="AdditionalInterestNum", EmitDefaultValue:=False)> _
        Protected m_AdditionalInterestNum As Integer
        <DataField("additionalinteresttype_id"), DataMember(Name:="AdditionalInterestTypeId", EmitDefaultValue:=False)> _
        Protected m_AdditionalInterestTypeId As Integer
        ''' <summary>
        ''' Initialized to String.Empty. The callbacks below keep these two from reaching callers as
        ''' Nothing after serialization.
        ''' </summary>
        <DataField("display_name"), DataMember(Name:="DisplayName", EmitDefaultValue:=False)> _
        Protected m_DisplayName As String = String.Empty
        <DataField("loan_number"), DataMember(Name:="LoanNumber", EmitDefaultValue:=False)> _
        Protected m_LoanNumber As String = String.Empty
        <DataField("location_num"), DataMember(Name:="LocationNum", EmitDefaultValue:=False)> _
        Protected m_LocationNum As Integer
        ''' <summary>
        ''' NameId and VehicleNum carry a DataMember but no DataField. Any mapping driven by
        ''' DataField attributes skips them.
        ''' </summary>
        <DataMember(Name:="NameId", EmitDefaultValue:=False)> _
        Protected m_NameId As Integer
        ''' <summary>
        ''' Like NameId, a vehicle number of 0 is not written by the serializer.
        ''' </summary>
        <DataMember(Name:="VehicleNum", EmitDefaultValue:=False)> _
        Protected m_VehicleNum As Integer

#End Region

#Region " Class Property Declarations "

        Public Property AdditionalInterestNum As Integer
            Get
                Return m_AdditionalInterestNum
            End Get
            Set(value As Integer)
                ' Each setter passes its own property name as a string literal to SetFieldValue.
                ' Keep the literal matching the property name if a property is renamed.
                SetFieldValue(Of Integer)(m_AdditionalInterestNum, value, "AdditionalInterestNum", True)
            End Set
        End Property

        Public Property AdditionalInterestTypeId As Integer
            Get
                Return m_AdditionalInterestTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_AdditionalInterestTypeId, value, "AdditionalInterestTypeId", True)
            End Set
        End Property

        Public Property DisplayName As String
            Get
                Return m_DisplayName
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_DisplayName, value, "DisplayName", True)
            End Set
        End Property

        Public Property LoanNumber As String
            Get
                Return m_LoanNumber
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_LoanNumber, value, "LoanNumber", True)
            End Set
        End Property

        Public Property LocationNum As Integer
            Get
                Return m_LocationNum
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_LocationNum, value, "LocationNum", True)
            End Set
        End Property

        Public Property NameId As Integer
            Get
                Return m_NameId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_NameId, value, "NameId", True)
            End Set
        End Property

        Public Property VehicleNum As Integer
            Get
                Return m_VehicleNum
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_VehicleNum, value, "VehicleNum", True)
            End Set
        End Property

#End Region

#Region " Event Declarations "

        ''' <summary>
        ''' A whitespace-only display name or loan number is dropped from the payload and read back
        ''' as String.Empty.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Example: a display name of "   " becomes Nothing, so the serializer omits it.
            ' OnSerializedMethod then sets the sending object's field to String.Empty. The
            ' original whitespace is therefore lost on the sender as well as in the payload.
            If String.IsNullOrWhiteSpace(m_DisplayName) Then m_DisplayName = Nothing
            ' Same handling as the display name. An empty or whitespace-only loan number is
            ' written as absent.
            If String.IsNullOrWhiteSpace(m_LoanNumber) Then m_LoanNumber = Nothing
        End Sub

        ''' <summary>
        ''' Runs after the payload has been written. It undoes the Nothing assignments that
        ''' OnSerializingMethod made, so the sending object stays usable.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Without this line, an object that had a blank display name would hold Nothing after
            ' being serialized. Callers reading DisplayName would then get Nothing instead of
            ' String.Empty.
            If m_DisplayName Is Nothing Then m_DisplayName = String.Empty
            If m_LoanNumber Is Nothing Then m_LoanNumber = String.Empty
        End Sub

        ''' <summary>
        ''' Deserialization skips the String.Empty initializers above, so absent members are
        ''' restored here.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Example: a payload with no DisplayName member leaves the field Nothing, and this
            ' line turns it into String.Empty. Only Nothing is replaced here. A payload that
            ' explicitly carries "  " keeps its whitespace, because nothing trims it on read.
            If m_DisplayName Is Nothing Then m_DisplayName = String.Empty
            ' The same restoration for a loan number that was absent from the payload, whether it
            ' was omitted because it was blank or never sent.
            If m_LoanNumber Is Nothing Then m_LoanNumber = String.Empty
        End Sub

#End Region

    End Class


End Namespace
