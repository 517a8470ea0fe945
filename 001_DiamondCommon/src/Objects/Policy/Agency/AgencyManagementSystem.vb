' Holds a single id and description pair, with callbacks that keep a blank description out of the
' serialized output and bring it back as an empty string.
Imports Diamond.Common.Attributes

Namespace Objects.Policy.Agency

    ''' <summary>
    ''' DebuggerStepThrough makes the debugger step over these property bodies and callbacks instead
    ''' of into them. The DataContract has no explicit namespace, so its contract namespace comes
    ''' from the CLR namespace and changes if the class is moved.
    ''' </summary>
    <Serializable()>
    <System.Runtime.Serialization.DataContract()>
    <DebuggerStepThrough()>
    Public Class AgencyManagementSystem
        Inherits InsObject

#Region " Private Data Fields "

        ''' <summary>
        ''' The IdValue id is not touched by the callbacks; only the description is normalized.
        ''' </summary>
        <DataField("agencymanagementsystems_id")>
        <System.Runtime.Serialization.DataMember(Name:="AgencyManagementSystemID", EmitDefaultValue:=False)>
        Protected m_AgencyManagementSystemID As IdValue

        <DataField("description")>
        <System.Runtime.Serialization.DataMember(Name:="Description", EmitDefaultValue:=False)>
        Protected m_Description As String

#End Region

#Region " Public Properties "

        Public Property AgencyManagementSystemID() As IdValue
            Get
                Return m_AgencyManagementSystemID
            End Get
            Set(ByVal value As IdValue)
                ' The property name is passed as a string literal, so it must be edited by hand if
                ' the property is renamed.
                SetFieldValue(m_AgencyManagementSystemID, value, "AgencyManagementSystemID")
            End Set
        End Property

        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Description, value, "Description")
            End Set
        End Property

#End Region

#Region " Public Methods "

        ''' <summary>
        ''' Blank descriptions are written as absent, reset to "" after writing, and set to "" after
        ''' reading when missing.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
        End Sub

        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub

        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub

#End Region

    End Class

End Namespace
