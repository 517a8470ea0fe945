' Returns whether the check import succeeded and the checks it produced. The collection getter
' creates an empty collection on demand, and the serialization hooks change nothing.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Checks

Namespace CheckService.ImportCheckDataXML


    ''' <summary>
    ''' The Checks type is registered as known for items of ChecksArray.
    ''' </summary>
    <DataContract, KnownType(GetType(Diamond.Common.Objects.Checks.Checks))> Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A False result is omitted when written and read back as False.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
        <DataMember(Name:="ChecksArray", EmitDefaultValue:=False)> Private m_ChecksArray As InsCollection(Of Diamond.Common.Objects.Checks.Checks)
        Public Sub New()

            MyBase.New()

        End Sub

        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal Value As Boolean)
                m_Success = Value
            End Set
        End Property

        Public Property ChecksArray() As InsCollection(Of Diamond.Common.Objects.Checks.Checks)
            Get
                ' A response with no ChecksArray element leaves the field Nothing, and this line
                ' turns that into an empty collection on first read. Callers therefore see a count
                ' of zero, not Nothing.
                If m_ChecksArray Is Nothing Then m_ChecksArray = New InsCollection(Of Diamond.Common.Objects.Checks.Checks)
                Return m_ChecksArray
            End Get
            Set(ByVal Value As InsCollection(Of Diamond.Common.Objects.Checks.Checks))
                m_ChecksArray = Value
            End Set
        End Property

#Region "      Declarations "


#End Region

#Region "      Methods "

        <OnSerializing> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub

        <OnSerialized> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub

        <OnDeserialized> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub
#End Region

    End Class

End Namespace
