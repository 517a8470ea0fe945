' Carries an appraiser request for a CCC appraisal: the CCC object, five Boolean flags, an integer
' distance and an optional appraiser name. Every member has EmitDefaultValue off, so False flags,
' a zero distance and a Nothing CCC are left out of the message. The three serialization callbacks
' keep AppraiserName non-null in memory, while a blank name drops out of the wire form.
Imports Diamond.Common.Objects.Claims.Appraisal

Namespace ClaimsService.RequestAppraiser

    <Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        <runtime.serialization.datamember(name:="CCC", emitdefaultvalue:=false)> Private m_CCC As CCC
        Public Property CCC As CCC
            Get
                Return m_CCC
            End Get
            Set(ByVal value As CCC)
                m_CCC = value
            End Set
        End Property

        <runtime.serialization.datamember(name:="DRP", emitdefaultvalue:=false)> Private m_DRP As Boolean
        Public Property DRP As Boolean
            Get
                Return m_DRP
            End Get
            Set(ByVal value As Boolean)
                m_DRP = value
            End Set
        End Property

        <runtime.serialization.datamember(name:="IA", emitdefaultvalue:=false)> Private m_IA As Boolean
        Public Property IA As Boolean
            Get
                Return m_IA
            End Get
            Set(ByVal value As Boolean)
                m_IA = value
            End Set
        End Property

        <runtime.serialization.datamember(name:="DRVI", emitdefaultvalue:=false)> Private m_DRVI As Boolean
        Public Property DRVI As Boolean
            Get
                Return m_DRVI
            End Get
            Set(ByVal value As Boolean)
                m_DRVI = value
            End Set
        End Property

        <runtime.serialization.datamember(name:="STAP", emitdefaultvalue:=false)> Private m_STAP As Boolean
        Public Property STAP As Boolean
            Get
                Return m_STAP
            End Get
            Set(ByVal value As Boolean)
                m_STAP = value
            End Set
        End Property

        <runtime.serialization.datamember(name:="Distance", emitdefaultvalue:=false)> Private m_Distance As Integer
        Public Property Distance As Integer
            Get
                Return m_Distance
            End Get
            Set(value As Integer)
                m_Distance = value
            End Set
        End Property

        <runtime.serialization.datamember(name:="NDRP", emitdefaultvalue:=false)> Private m_NDRP As Boolean
        Public Property NDRP As Boolean
            Get
                Return m_NDRP
            End Get
            Set(value As Boolean)
                m_NDRP = value
            End Set
        End Property

        ''' <summary>
        ''' Starts as String.Empty so callers can read it without a null check. The callbacks below
        ''' keep that true across serialization.
        ''' </summary>
        <runtime.serialization.datamember(name:="AppraiserName", emitdefaultvalue:=false)> Private m_AppraiserName As String = String.Empty
        Public Property AppraiserName As String
            Get
                Return m_AppraiserName
            End Get
            Set(value As String)
                m_AppraiserName = value
            End Set
        End Property


#Region " serialization methods "

        ''' <summary>
        ''' Turns an empty or whitespace-only name into Nothing just before writing. With
        ''' EmitDefaultValue off, the AppraiserName element is then omitted instead of being sent
        ''' blank.
        ''' </summary>
        <Runtime.Serialization.OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As Runtime.Serialization.StreamingContext)
            If String.IsNullOrWhiteSpace(m_AppraiserName) Then m_AppraiserName = Nothing
        End Sub
        ''' <summary>
        ''' Puts back String.Empty after writing, so the sending object is non-null again. A name of
        ''' three spaces therefore comes out of a send as an empty string, not as the original
        ''' spaces.
        ''' </summary>
        <Runtime.Serialization.OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As Runtime.Serialization.StreamingContext)
            If m_AppraiserName Is Nothing Then m_AppraiserName = String.Empty
        End Sub
        ''' <summary>
        ''' The serializer does not run field initializers, so an omitted AppraiserName arrives as
        ''' Nothing. This callback restores String.Empty on the receiving side.
        ''' </summary>
        <Runtime.Serialization.OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As Runtime.Serialization.StreamingContext)
            If m_AppraiserName Is Nothing Then m_AppraiserName = String.Empty
        End Sub
#End Region


    End Class

End Namespace
