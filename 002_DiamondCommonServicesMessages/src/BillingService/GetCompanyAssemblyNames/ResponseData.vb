' Reply payload of five name strings plus a success flag, with serialization callbacks that
' normalise the strings. Before writing, OnSerializingMethod turns empty or whitespace strings
' into Nothing so that EmitDefaultValue omits them. After writing, OnSerializedMethod puts
' String.Empty back, and after reading, OnDeserializedMethod replaces any missing value with
' String.Empty. Once either of those two callbacks has run, the string properties do not return
' Nothing, though a freshly built instance still does until it passes through serialization.
Imports System.Runtime.Serialization

Namespace BillingService.GetCompanyAssemblyNames
    <DataContract()>
    Public Class ResponseData : Inherits ResponseDataBase

        <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean

        ''' <summary>
        ''' These five strings are serialized from the fields, so the callbacks below work on the
        ''' fields directly; any string member added later needs matching lines in all three
        ''' callbacks.
        ''' </summary>
        <DataMember(Name:="BillingAssemblyName", EmitDefaultValue:=False)> Private m_BillingAssemblyName As String
        <DataMember(Name:="BillingClassName", EmitDefaultValue:=False)> Private m_BillingClassName As String
        <DataMember(Name:="BillingFormsClassName", EmitDefaultValue:=False)> Private m_BillingFormsClassName As String
        <DataMember(Name:="PrintingAssemblyName", EmitDefaultValue:=False)> Private m_PrintingAssemblyName As String
        <DataMember(Name:="PrintingClassName", EmitDefaultValue:=False)> Private m_PrintingClassName As String

        Public Property Success As Boolean
            Get
                Return m_Success
            End Get

            Set(ByVal value As Boolean)
                m_Success = Value
            End Set

        End Property

        Public Property BillingAssemblyName As String
            Get
                Return Me.m_BillingAssemblyName
            End Get

            Set(value As String)
                Me.m_BillingAssemblyName = value
            End Set
        End Property

        Public Property BillingClassName As String
            Get
                Return Me.m_BillingClassName
            End Get

            Set(value As String)
                Me.m_BillingClassName = value
            End Set
        End Property

        Public Property BillingFormsClassName As String
            Get
                Return Me.m_BillingFormsClassName
            End Get

            Set(value As String)
                Me.m_BillingFormsClassName = value
            End Set
        End Property

        Public Property PrintingAssemblyName As String
            Get
                Return Me.m_PrintingAssemblyName
            End Get

            Set(value As String)
                Me.m_PrintingAssemblyName = value
            End Set
        End Property

        Public Property PrintingClassName As String
            Get
                Return Me.m_PrintingClassName
            End Get

            Set(value As String)
                Me.m_PrintingClassName = value
            End Set
        End Property

        ''' <summary>
        ''' Runs just before the serializer writes this object; turning empty and whitespace-only
        ''' values into Nothing is what lets EmitDefaultValue False leave those elements out.
        ''' </summary>
        <OnSerializing> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Example: a value of three spaces becomes Nothing here and is not written, and the
            ' later callbacks then turn it into String.Empty on both sides, so the spaces are not
            ' kept.
            If String.IsNullOrWhiteSpace(Me.m_BillingAssemblyName) Then Me.m_BillingAssemblyName = Nothing
            If String.IsNullOrWhiteSpace(Me.m_BillingClassName) Then Me.m_BillingClassName = Nothing
            If String.IsNullOrWhiteSpace(Me.m_BillingFormsClassName) Then Me.m_BillingFormsClassName = Nothing
            If String.IsNullOrWhiteSpace(Me.m_PrintingAssemblyName) Then Me.m_PrintingAssemblyName = Nothing
            If String.IsNullOrWhiteSpace(Me.m_PrintingClassName) Then Me.m_PrintingClassName = Nothing
        End Sub

        ''' <summary>
        ''' Runs after writing, so the sender's object holds empty strings again instead of the
        ''' Nothing values set only for serialization.
        ''' </summary>
        <OnSerialized> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If Me.m_BillingAssemblyName Is Nothing Then Me.m_BillingAssemblyName = String.Empty
            If Me.m_BillingClassName Is Nothing Then Me.m_BillingClassName = String.Empty
            If Me.m_BillingFormsClassName Is Nothing Then Me.m_BillingFormsClassName = String.Empty
            If Me.m_PrintingAssemblyName Is Nothing Then Me.m_PrintingAssemblyName = String.Empty
            If Me.m_PrintingClassName Is Nothing Then Me.m_PrintingClassName = String.Empty
        End Sub

        ''' <summary>
        ''' Absent elements leave these fields Nothing because deserialization does not run
        ''' initializers, so each one is set to String.Empty here and readers need no null checks.
        ''' </summary>
        <OnDeserialized> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If Me.m_BillingAssemblyName Is Nothing Then Me.m_BillingAssemblyName = String.Empty
            If Me.m_BillingClassName Is Nothing Then Me.m_BillingClassName = String.Empty
            If Me.m_BillingFormsClassName Is Nothing Then Me.m_BillingFormsClassName = String.Empty
            If Me.m_PrintingAssemblyName Is Nothing Then Me.m_PrintingAssemblyName = String.Empty
            If Me.m_PrintingClassName Is Nothing Then Me.m_PrintingClassName = String.Empty
        End Sub
    End Class
End Namespace
