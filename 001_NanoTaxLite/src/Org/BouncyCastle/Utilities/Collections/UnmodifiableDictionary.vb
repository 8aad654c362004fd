' Abstract read-only base for non-generic dictionaries: subclasses supply lookup, counting,
' copying and enumeration, while the mutating members throw NotSupportedException. The indexer
' getter routes reads through the protected GetValue, and the plain IEnumerable enumerator
' forwards to the IDictionaryEnumerator version, so one subclass implementation serves both views.
Imports NanoTaxLite
Namespace Global.Org.BouncyCastle.Utilities.Collections
    Public MustInherit Class UnmodifiableDictionary
        Implements IDictionary, ICollection, IEnumerable

        Public MustOverride Function Contains(ByVal k As Object) As Boolean Implements IDictionary.Contains

        Public MustOverride Sub CopyTo(ByVal array As System.Array, ByVal index As Integer) Implements ICollection.CopyTo
        Public MustOverride ReadOnly Property Count() As Integer Implements ICollection.Count
        Public MustOverride Function GetEnumerator() As IDictionaryEnumerator Implements IDictionary.GetEnumerator
        Public MustOverride ReadOnly Property IsFixedSize() As Boolean Implements IDictionary.IsFixedSize
        Public MustOverride ReadOnly Property IsSynchronized() As Boolean Implements ICollection.IsSynchronized
        Public MustOverride ReadOnly Property SyncRoot() As Object Implements ICollection.SyncRoot
        Public MustOverride ReadOnly Property Keys() As ICollection Implements IDictionary.Keys
        Public MustOverride ReadOnly Property Values() As ICollection Implements IDictionary.Values

        ''' <summary>
        ''' Single read hook behind the indexer getter; what a missing key yields is decided by the
        ''' subclass.
        ''' </summary>
        Protected MustOverride Function GetValue(ByVal k As Object) As Object

        Protected Sub New()
        End Sub

        ''' <summary>
        ''' Overridable, so a subclass may accept additions; if it does, IsReadOnly still reports
        ''' True unless it is overridden too.
        ''' </summary>
        Public Overridable Sub Add(ByVal k As Object, ByVal v As Object) Implements IDictionary.Add
            Throw New NotSupportedException()
        End Sub

        Public Overridable Sub Clear() Implements IDictionary.Clear
            Throw New NotSupportedException()
        End Sub

        ''' <summary>
        ''' Private explicit implementation, so a For Each over the plain IEnumerable walks the same
        ''' sequence as the public GetEnumerator.
        ''' </summary>
        Private Function IEnumerable_GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function

        Public Overridable Sub Remove(ByVal k As Object) Implements IDictionary.Remove
            Throw New NotSupportedException()
        End Sub

        Public Overridable ReadOnly Property IsReadOnly() As Boolean Implements IDictionary.IsReadOnly
            Get
                Return True
            End Get
        End Property

        Default Public Overridable Property Item(ByVal k As Object) As Object Implements IDictionary.Item
            Get
                Return GetValue(k)
            End Get
            Set(ByVal value As Object)
                ' Writes through the indexer are rejected just like Add, even though reads through
                ' it succeed.
                Throw New NotSupportedException()
            End Set
        End Property
    End Class
End Namespace
