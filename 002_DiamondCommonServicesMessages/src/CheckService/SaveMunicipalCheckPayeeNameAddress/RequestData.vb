' Sends a payee's address, name and tax code to be saved. TaxCode stays String.Empty in memory but
' is sent as absent when blank, handled by the serializing, serialized and deserialized hooks in
' that order. Address and name pass through as set.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Namespace CheckService.SaveMunicipalCheckPayeeNameAddress

    <DataContract> Public Class RequestData
        Inherits RequestDataBase
        ''' <summary>
        ''' Address and Name are omitted when Nothing, and their getters create nothing, so they
        ''' stay Nothing unless set.
        ''' </summary>
        <DataMember(Name:="Address", EmitDefaultValue:=False)> Private m_Address As Address
        <DataMember(Name:="Name", EmitDefaultValue:=False)> Private m_Name As Name
        <DataMember(Name:="TaxCode", EmitDefaultValue:=False)> Private m_TaxCode As String

        Public Sub New()

            MyBase.New()

            m_TaxCode = String.Empty

        End Sub

        Public Property Address() As Address
            Get
                Return m_Address
            End Get
            Set(ByVal Value As Address)
                m_Address = Value
            End Set
        End Property

        Public Property Name() As Name
            Get
                Return m_Name
            End Get
            Set(ByVal Value As Name)
                m_Name = Value
            End Set
        End Property

        Public Property TaxCode() As String
            Get
                Return m_TaxCode
            End Get
            Set(ByVal Value As String)
                ' This setter goes through SetFieldValue with the field name and True, unlike the
                ' Address and Name setters, which assign directly.
                SetFieldValue(m_TaxCode, Value, "TaxCode", True)
            End Set
        End Property

#Region "      Declarations "


#End Region

#Region "      Methods "

        <OnSerializing> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_TaxCode) Then m_TaxCode = Nothing
        End Sub

        <OnSerialized> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Puts the in-memory default back after writing, so a blank tax code reads as
            ' String.Empty, not Nothing, on the sending side.
            If m_TaxCode Is Nothing Then m_TaxCode = String.Empty
        End Sub

        <OnDeserialized> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_TaxCode Is Nothing Then m_TaxCode = String.Empty
        End Sub
#End Region
    End Class

End Namespace
