' Pairs an Appraiser with a CCC appraisal for an appraiser selection call. Either one left as
' Nothing is omitted from the message because EmitDefaultValue is off.
Imports Diamond.Common.Objects.Claims.Appraisal

Namespace ClaimsService.SelectAppraiser

    <Runtime.Serialization.DataContractAttribute()>
    Public Class RequestData
        Inherits RequestDataBase

        <runtime.serialization.datamember(name:="Appraiser", emitdefaultvalue:=false)> Private m_Appraiser As Appraiser
        Public Property Appraiser As Appraiser
            Get
                Return m_Appraiser
            End Get
            Set(ByVal value As Appraiser)
                m_Appraiser = value
            End Set
        End Property

        ''' <summary>
        ''' Neither getter here creates a default object, so both return Nothing until a value is
        ''' assigned.
        ''' </summary>
        <runtime.serialization.datamember(name:="CCC", emitdefaultvalue:=false)> Private m_CCC As CCC
        Public Property CCC As CCC
            Get
                Return m_CCC
            End Get
            Set(ByVal value As CCC)
                m_CCC = value
            End Set
        End Property
    End Class

End Namespace
