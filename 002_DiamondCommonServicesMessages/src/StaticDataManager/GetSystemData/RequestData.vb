Imports System.Runtime.Serialization

Namespace StaticDataManager.GetSystemData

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
        ''' Starts True only under New. The deserializer does not run field initializers, so a
        ''' message missing this element yields False.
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
        ''' EmitDefaultValue is True, so a 0 CacheEdition is sent rather than omitted.
        ''' </summary>
        <DataMember(EmitDefaultValue:=True)> Public Property CacheEdition As Int32

    End Class

End Namespace
