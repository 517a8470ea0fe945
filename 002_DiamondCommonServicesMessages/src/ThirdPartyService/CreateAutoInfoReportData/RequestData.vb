' Data contract for a CreateAutoInfoReportData call: an interface type, a policy id and image
' number, and raw incoming text. Each member is serialized from its private field with
' EmitDefaultValue off, so zero, False and Nothing values are left out of the message. The three
' hooks keep the raw text non-null in memory while still letting blank text be dropped on the
' wire.
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums.Interface

Namespace ThirdPartyService.CreateAutoInfoReportData

    <DataContract()>
    <KnownType(GetType(Objects.Policy.Image))>
    <KnownType(GetType(Enums.Interface.InterfaceType))>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="InterfaceTypeId", EmitDefaultValue:=False)>
        Private m_InterfaceTypeId As Enums.Interface.InterfaceType
        Public Property InterfaceTypeId() As Enums.Interface.InterfaceType
            Get
                Return m_InterfaceTypeId
            End Get
            Set(ByVal value As Enums.Interface.InterfaceType)
                m_InterfaceTypeId = value
            End Set
        End Property


        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer
        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Integer)
                m_PolicyId = value
            End Set
        End Property

        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Private m_PolicyImageNum As Integer
        Public Property PolicyImageNum() As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(ByVal value As Integer)
                m_PolicyImageNum = value
            End Set
        End Property

        ''' <summary>
        ''' The wire name IncomingDataXml differs from the property name. Changing this Name breaks
        ''' callers that expect the element, but renaming the property does not.
        ''' </summary>
        <DataMember(Name:="IncomingDataXml", EmitDefaultValue:=False)>
        Private m_IncomingDataRaw As String
        Public Property IncomingDataRaw() As String
            Get
                Return m_IncomingDataRaw
            End Get
            Set(ByVal value As String)
                m_IncomingDataRaw = value
            End Set
        End Property

        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' Blank or whitespace text becomes Nothing so that EmitDefaultValue omits it; for
            ' example, "  " is not sent at all.
            If String.IsNullOrWhiteSpace(m_IncomingDataRaw) Then m_IncomingDataRaw = Nothing
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            ' Restores Empty after writing, so a sender that held "  " now holds "" rather than
            ' its original whitespace.
            If m_IncomingDataRaw Is Nothing Then m_IncomingDataRaw = String.Empty
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' An omitted element leaves the field Nothing on the receiver; this turns it into
            ' Empty.
            If m_IncomingDataRaw Is Nothing Then m_IncomingDataRaw = String.Empty
        End Sub
    End Class
End Namespace
