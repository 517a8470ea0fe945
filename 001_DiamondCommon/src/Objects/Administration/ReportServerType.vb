Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Administration

#Region " ReportServerType class "

    ''' <summary>
    ''' ReportServerType object.
    ''' </summary>
    ''' <remarks>
    ''' This is used to define different types of report servers.
    ''' </remarks>
    <Serializable()> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataTable("Connection_Company", "ReportServerType", "reportservertype_id", "reportservertype_id")> _
    Public Class ReportServerType : Inherits InsObject

#Region " Class Member Declarations "

        ''' <summary>
        ''' Holds the Id of the type of report server
        ''' </summary>
        ''' <remarks>
        ''' </remarks>
        <DataField("reportservertype_id")> _
        <DataMember(Name:="ReportServerTypeId", EmitDefaultValue:=False)> _
            Protected m_ReportServerTypeId As Int32
        ''' <summary>
        ''' Holds the title of the type of report server
        ''' </summary>
        ''' <remarks>
        ''' </remarks>
        <DataField("dscr")> _
        <DataMember(Name:="Description", EmitDefaultValue:=False)> _
            Protected m_Description As String = String.Empty

#End Region

#Region " Class Property Declarations "

        ''' <summary>
        ''' Get/Sets the Id of the type of report server
        ''' </summary>
        ''' <remarks>
        ''' </remarks>
        Public Property ReportServerTypeId() As Int32
            Get
                Return Me.m_ReportServerTypeId
            End Get
            Set(ByVal value As Int32)
                ' This id is the single key column named on the DataTable attribute.
                SetFieldValue(Me.m_ReportServerTypeId, value, "ReportServerTypeId", True)
            End Set
        End Property
        ''' <summary>
        ''' Get/Sets the title of the type of report server
        ''' </summary>
        ''' <remarks>
        ''' </remarks>
        Public Property Description() As String
            Get
                Return Me.m_Description
            End Get
            Set(ByVal value As String)
                ' Nothing or whitespace is kept as is locally, but it is sent as an omitted member
                ' and reads back as an empty string.
                SetFieldValue(Me.m_Description, value, "Description", True)
            End Set
        End Property

#End Region

#Region " Class Method Declarations "

        ''' <summary>
        ''' Blank or whitespace descriptions become Nothing so that EmitDefaultValue:=False leaves
        ''' them out of the message.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(Me.m_Description) Then m_Description = Nothing
        End Sub

        ''' <summary>
        ''' The empty string is put back after writing, so the sending object keeps the empty
        ''' description it was initialised with.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub

        ''' <summary>
        ''' The String.Empty initializer does not run when the serializer creates the object, so
        ''' without this an omitted description would stay Nothing.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub

#End Region

    End Class

#End Region

End Namespace
