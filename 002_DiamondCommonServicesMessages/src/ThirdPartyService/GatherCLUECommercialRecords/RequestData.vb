' Request payload for GatherCLUECommercialRecords, carrying a date range as strings, a company id
' and a flag for creating a file. The three serialization callbacks keep the date strings
' non-Nothing for callers. Just before writing, blank or whitespace dates become Nothing so
' EmitDefaultValue drops them. Right after writing and after reading, any Nothing date is set back
' to String.Empty.
Imports System
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.ThirdParty

Namespace ThirdPartyService.GatherCLUECommercialRecords

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Private Members "
        ''' <summary>
        ''' Dates are plain strings, and nothing here parses or checks their format.
        ''' </summary>
        <DataMember(Name:="BeginningDate", EmitDefaultValue:=False)>
        Private m_BeginningDate As String = String.Empty

        <DataMember(Name:="EndDate", EmitDefaultValue:=False)>
        Private m_EndDate As String = String.Empty

        ''' <summary>
        ''' A CompanyId of 0 and a CreateFile of False are the defaults and are therefore not sent.
        ''' </summary>
        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)>
        Private m_CompanyId As Integer

        <DataMember(Name:="CreateFile", EmitDefaultValue:=False)>
        Private m_CreateFile As Boolean
#End Region

#Region " Properties "

        Public Property BeginningDate() As String
            Get
                Return m_BeginningDate
            End Get
            Set(ByVal inValue As String)
                m_BeginningDate = inValue
            End Set
        End Property
        Public Property EndDate() As String
            Get
                Return m_EndDate
            End Get
            Set(ByVal inValue As String)
                m_EndDate = inValue
            End Set
        End Property
        Public Property CompanyId() As Integer
            Get
                Return m_CompanyId
            End Get
            Set(ByVal inValue As Integer)
                m_CompanyId = inValue
            End Set
        End Property
        Public Property CreateFile() As Boolean
            Get
                Return m_CreateFile
            End Get
            Set(ByVal inValue As Boolean)
                m_CreateFile = inValue
            End Set
        End Property

#End Region

#Region " Serialization Event Handlers "

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

            ' Convert any values we want to null

            If String.IsNullOrWhiteSpace(m_BeginningDate) Then
                ' For example, a BeginningDate of three spaces becomes Nothing here, is left out
                ' of the XML, and is String.Empty once serialization finishes.
                m_BeginningDate = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_EndDate) Then
                m_EndDate = Nothing
            End If

        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

            ' make sure we bring nothings back as default values

            If m_BeginningDate Is Nothing Then
                ' Undoes the blanking above so the sender's object stays usable; the original
                ' whitespace is not kept.
                m_BeginningDate = String.Empty
            End If

            If m_EndDate Is Nothing Then
                m_EndDate = String.Empty
            End If


        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

            ' Make sure we do not come back with nothing

            If m_BeginningDate Is Nothing Then
                ' Needed because data contract deserialization skips field initializers, so a date
                ' missing from the message would otherwise stay Nothing.
                m_BeginningDate = String.Empty
            End If

            If m_EndDate Is Nothing Then
                m_EndDate = String.Empty
            End If

        End Sub

#End Region

    End Class


End Namespace
