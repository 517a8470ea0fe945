' Represents another carrier as a combo-list entry: a name id, a name/address source id, a
' commercial name and a status code. It derives from ComboData and implements IStatusCode. Setters
' assign fields directly. The single string, CommercialName1, goes through the same
' blank-to-Nothing and Nothing-to-empty serialization callbacks as the other list items.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Policy.Agency

    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "Name", "", {"name_id"})>
    Public Class AgencyOtherCarrierListItem
        Inherits ComboData
        Implements IStatusCode

        <DataField("name_id"), DataMember(Name:="NameId", EmitDefaultValue:=False)> Protected m_NameId As Integer
        <DataField("nameaddresssource_id"), DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)> Private m_NameAddressSourceId As Integer
        <DataField("commercial_name1"), DataMember(Name:="CommercialName1", EmitDefaultValue:=False)> Private m_CommercialName1 As String
        ''' <summary>
        ''' This field is the storage behind the IStatusCode.StatusCode property. It is serialized
        ''' as DetailStatusCodeId and maps to the detailstatuscode_id column.
        ''' </summary>
        <DataField("detailstatuscode_id"), DataMember(Name:="DetailStatusCodeId", EmitDefaultValue:=False)> Private m_DetailStatusCodeId As Integer

        Public Property NameId As Integer
            Get
                Return m_NameId
            End Get
            Set(value As Integer)
                m_NameId = value
            End Set
        End Property

        Public Property NameAddressSourceId As Integer
            Get
                Return m_NameAddressSourceId
            End Get
            Set(value As Integer)
                m_NameAddressSourceId = value
            End Set
        End Property

        Public Property CommercialName1 As String
            Get
                Return m_CommercialName1
            End Get
            Set(value As String)
                m_CommercialName1 = value
            End Set
        End Property

        ''' <summary>
        ''' Exposes m_DetailStatusCodeId under the interface name StatusCode, so code working
        ''' through IStatusCode reads and writes the detail status column.
        ''' </summary>
        Public Property StatusCode As Integer Implements IStatusCode.StatusCode
            Get
                Return m_DetailStatusCodeId
            End Get
            Set(value As Integer)
                m_DetailStatusCodeId = value
            End Set
        End Property

#Region " Serialization "

        ''' <summary>
        ''' A blank or whitespace CommercialName1 becomes Nothing, so EmitDefaultValue:=False omits
        ''' it from the output.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_CommercialName1) Then m_CommercialName1 = Nothing
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_CommercialName1 Is Nothing Then m_CommercialName1 = String.Empty
        End Sub

        ''' <summary>
        ''' After reading, a missing CommercialName1 becomes String.Empty rather than Nothing.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_CommercialName1 Is Nothing Then m_CommercialName1 = String.Empty
        End Sub
#End Region
    End Class
End Namespace
