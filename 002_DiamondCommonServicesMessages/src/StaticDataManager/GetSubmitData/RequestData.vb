Imports System.Runtime.Serialization

Namespace StaticDataManager.GetSubmitData

    ''' ------------------------------------------------------------------------
    ''' <summary>
    ''' DO NOT MODIFY.  This code is auto-generated.  If modifications/extensions
    ''' are required, add code to subclasses.
    ''' </summary>
    ''' ------------------------------------------------------------------------
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' ------------------------------------------------------------------------
        ''' <summary>Data member that contains the LoadAsDataSet</summary>
        ''' ------------------------------------------------------------------------
        <DataMember(Name:="LoadAsDataSet", EmitDefaultValue:=True)> Private m_LoadAsDataSet As [Boolean] = True


        ''' <summary>
        ''' True only when created with New. Field initializers do not run on deserialization, so an
        ''' absent element gives False.
        ''' </summary>
        Public Property LoadAsDataSet() As [Boolean]
            Get
                Return m_LoadAsDataSet
            End Get
            Set(ByVal value As [Boolean])
                m_LoadAsDataSet = value
            End Set
        End Property

        ''' <summary>
        ''' Written even when 0, because EmitDefaultValue is True; the element name is CacheEdition.
        ''' </summary>
        <DataMember(EmitDefaultValue:=True)> Public Property CacheEdition As Int32

    End Class

End Namespace
