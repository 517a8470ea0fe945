' Holds a TransUnion vehicle history report as one data-contract object: five text values plus an
' owned collection of VehicleRecord entries. Property writes go through the inherited
' SetFieldValue. Before serialization, blank strings are set to Nothing so EmitDefaultValue:=False
' omits them. After writing and after reading, they are restored to String.Empty. The collection
' is created lazily by its getter.
Namespace Objects.ThirdParty.ReportObjects.TransUnionVehicleHistory

    ''' <summary>
    ''' This object contains the common fields for a TransUnion Vehicle History Report.
    ''' </summary>
    <Serializable>
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Partial Public Class TransUnionVehicleHistoryReportData
        Inherits InsObject

#Region "Fields"
        ''' <summary>
        ''' These fields start as String.Empty for objects built with New. The reader bypasses field
        ''' initializers, so absent members stay Nothing until OnDeserializedMethod runs.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="TrackingNumber", EmitDefaultValue:=False)> Private m_TrackingNumber As String = String.Empty
        <System.Runtime.Serialization.DataMemberAttribute(Name:="SubscriberCode", EmitDefaultValue:=False)> Private m_SubscriberCode As String = String.Empty
        <System.Runtime.Serialization.DataMemberAttribute(Name:="Requestor", EmitDefaultValue:=False)> Private m_Requestor As String = String.Empty
        <System.Runtime.Serialization.DataMemberAttribute(Name:="ReferenceNumber", EmitDefaultValue:=False)> Private m_ReferenceNumber As String = String.Empty
        <System.Runtime.Serialization.DataMemberAttribute(Name:="OrderDate", EmitDefaultValue:=False)> Private m_OrderDate As String = String.Empty

#End Region
#Region "Properties"
        ''' <summary>
        ''' Each string property returns its field directly and writes through SetFieldValue with
        ''' the property name and True.
        ''' </summary>
        Public Property TrackingNumber() As String
            Get
                Return m_TrackingNumber
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_TrackingNumber, value, "TrackingNumber", True)
            End Set
        End Property

        Public Property SubscriberCode() As String
            Get
                Return m_SubscriberCode
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_SubscriberCode, value, "SubscriberCode", True)
            End Set
        End Property

        Public Property Requestor() As String
            Get
                Return m_Requestor
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_Requestor, value, "Requestor", True)
            End Set
        End Property

        Public Property ReferenceNumber() As String
            Get
                Return m_ReferenceNumber
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_ReferenceNumber, value, "ReferenceNumber", True)
            End Set
        End Property

        Public Property OrderDate() As String
            Get
                Return m_OrderDate
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_OrderDate, value, "OrderDate", True)
            End Set
        End Property
        ''' <summary>
        ''' No initializer and no hook covers this collection. It is Nothing until the getter or
        ''' setter assigns it, and while Nothing it is left out of the output.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="VehicleRecords", EmitDefaultValue:=False)>
        Protected m_VehicleRecords As InsCollection(Of VehicleRecord)

        Public Property VehicleRecords As InsCollection(Of VehicleRecord)
            Get
                ' Lazy creation means the getter never returns Nothing. Reading it before
                ' serialization, however, causes an empty collection to be written where none
                ' would have been.
                If m_VehicleRecords Is Nothing Then m_VehicleRecords = New InsCollection(Of VehicleRecord)
                Return m_VehicleRecords
            End Get
            Set(value As InsCollection(Of VehicleRecord))
                ' Passes False as the last argument, unlike the string setters. If Nothing is
                ' stored, the next getter call replaces it with a new empty collection.
                Me.SetFieldValue(Of InsCollection(Of VehicleRecord))(m_VehicleRecords, value, "VehicleRecords", False)
            End Set
        End Property

#End Region
#Region "Methods"
        ''' <summary>
        ''' Called before serialization is preformed by the serialization engine.
        ''' </summary>
        ''' <param name="context">The streaming context used by the serialization engine.</param>
        <System.Runtime.Serialization.OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Values that are Nothing, empty or only whitespace become Nothing and are not
            ' written. For example, a TrackingNumber of "   " is omitted, and after
            ' OnSerializedMethod it reads as String.Empty, so the spaces are not preserved.
            If String.IsNullOrWhiteSpace(m_TrackingNumber) Then m_TrackingNumber = Nothing
            If String.IsNullOrWhiteSpace(m_SubscriberCode) Then m_SubscriberCode = Nothing
            If String.IsNullOrWhiteSpace(m_Requestor) Then m_Requestor = Nothing
            If String.IsNullOrWhiteSpace(m_ReferenceNumber) Then m_ReferenceNumber = Nothing
            If String.IsNullOrWhiteSpace(m_OrderDate) Then m_OrderDate = Nothing
        End Sub

        ''' <summary>
        ''' Called after serialization is completed.
        ''' </summary>
        ''' <param name="context">The streaming context used by the serialization engine.</param>
        <System.Runtime.Serialization.OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Restores String.Empty after writing, so code still holding this object does not get
            ' Nothing from the five string properties.
            If m_TrackingNumber Is Nothing Then m_TrackingNumber = String.Empty
            If m_SubscriberCode Is Nothing Then m_SubscriberCode = String.Empty
            If m_Requestor Is Nothing Then m_Requestor = String.Empty
            If m_ReferenceNumber Is Nothing Then m_ReferenceNumber = String.Empty
            If m_OrderDate Is Nothing Then m_OrderDate = String.Empty
        End Sub

        ''' <summary>
        ''' Called after after deserialization is completed.
        ''' </summary>
        ''' <param name="context">The streaming context used by the serialization engine.</param>
        <System.Runtime.Serialization.OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Fills in String.Empty for each of the five strings the payload lacked. Values
            ' present in the payload are kept as read.
            If m_TrackingNumber Is Nothing Then m_TrackingNumber = String.Empty
            If m_SubscriberCode Is Nothing Then m_SubscriberCode = String.Empty
            If m_Requestor Is Nothing Then m_Requestor = String.Empty
            If m_ReferenceNumber Is Nothing Then m_ReferenceNumber = String.Empty
            If m_OrderDate Is Nothing Then m_OrderDate = String.Empty
        End Sub
#End Region
    End Class

End Namespace
