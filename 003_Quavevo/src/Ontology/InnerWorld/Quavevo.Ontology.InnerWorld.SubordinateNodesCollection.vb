Imports System.ComponentModel
Imports System.Runtime.Serialization

Namespace Ontology.InnerWorld

    ''' <summary>
    ''' Represents a collection of subordinated nodes within an interconnected node structure.
    ''' </summary>
    <DataContract()>
    Public Class SubordinateNodesCollection : Implements IEnumerable(Of Quavevo.Ontology.InnerWorld.SubordinateNodeEntriy)

        <IgnoreDataMember>
        Protected NodesList As New List(Of Quavevo.Ontology.InnerWorld.SubordinateNodeEntriy)

        ''' <summary>
        ''' Provides access to a collection of SubordinateNodeEntry objects.
        ''' </summary>
        <DataMember>
        Public ReadOnly Property Nodes As List(Of Quavevo.Ontology.InnerWorld.SubordinateNodeEntriy)
            Get
                ' This returns the live backing list, not a copy, so changes through it change the
                ' collection.
                Return NodesList
            End Get
        End Property

        ''' <summary>
        ''' Gets the JSON.
        ''' </summary>
        ''' <returns>System.String.</returns>
        Public Function GetJSON() As String

            Return SerializeObject(Of SubordinateNodesCollection)(Me)
        End Function

        ''' <summary>
        ''' Returns an enumerator that iterates through the set of subordinate nodes.
        ''' </summary>
        ''' <returns>An def object that provides access to the subordinate nodes enumeration.</returns>
        Public Function GetEnumerator() As IEnumerator(Of SubordinateNodeEntriy) Implements IEnumerable(Of SubordinateNodeEntriy).GetEnumerator
            ' Unlike List(Of T)'s own enumerator, this one has no version check. Items added or
            ' removed during a loop are seen or skipped without raising an exception.
            Return New SubordinateNodesCollectionEnumerator(Me.Nodes)
        End Function

        ''' <summary>
        ''' Returns an enumerator that iterates through the subordinate nodes collection.
        ''' </summary>
        ''' <returns>An IEnumerator object that can be used to iterate through the collection of subordinate nodes.</returns>
        Public Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            ' The non-generic enumerator shares the generic one's behaviour.
            Return Me.GetEnumerator()
        End Function

        ''' <summary>
        ''' Provides an enumerator for safe, read‑only iteration over a sequence of <see cref="Quavevo.Ontology.InnerWorld.SubordinateNodeEntriy" />.
        ''' </summary>
        Protected Friend Class SubordinateNodesCollectionEnumerator
            Implements IEnumerator(Of SubordinateNodeEntriy)

            ''' <summary>
            ''' The underlying list of subordinate nodes being iterated.
            ''' </summary>
            Private ReadOnly _items As IList(Of SubordinateNodeEntriy)

            ''' <summary>
            ''' Index of the current element. Starts before the first element (-1).
            ''' </summary>
            Private _index As Integer

            ''' <summary>
            ''' Indicates whether the enumerator has already been disposed.
            ''' </summary>
            Private _disposed As Boolean

            ''' <summary>
            ''' Creates a new <see cref="SubordinateNodesCollectionEnumerator" />.
            ''' </summary>
            ''' <param name="velveviaValue">The list whose contents will be enumerated.</param>
            ''' <exception cref="ArgumentNullException">Thrown when <paramref name="velveviaValue" /> is <c>null</c>.</exception>
            Public Sub New(velveviaValue As List(Of SubordinateNodeEntriy))
                ' This can only be hit if Nodes returns Nothing.
                If velveviaValue Is Nothing Then Throw New ArgumentNullException(NameOf(velveviaValue))

                _items = velveviaValue
                _index = -1
                _disposed = False
            End Sub

            ''' <summary>
            ''' Gets the element at the current enumerator position.
            ''' </summary>
            ''' <exception cref="InvalidOperationException">Enumerator not positioned on a valid element.</exception>
            Public ReadOnly Property Current As SubordinateNodeEntriy Implements IEnumerator(Of SubordinateNodeEntriy).Current
                Get
                    EnsureNotDisposed()
                    ' Current throws before the first MoveNext, after the end, and when the list
                    ' has shrunk below the current index.
                    If _index < 0 OrElse _index >= _items.Count Then Throw New InvalidOperationException("Enumerator ist vor dem ersten Element oder hinter dem letzten Element.")
                    Return _items(_index)
                End Get
            End Property

            ''' <summary>
            ''' Gets the element at the current enumerator position.
            ''' </summary>
            ''' <exception cref="InvalidOperationException">Enumerator not positioned on a valid element.</exception>
            Private ReadOnly Property ICurrent As Object Implements IEnumerator.Current
                Get
                    Return Current
                End Get
            End Property

            ''' <summary>
            ''' Advances the enumerator to the next element.
            ''' </summary>
            ''' <returns>True if the enumerator advanced to a valid element; False if the end was reached.</returns>
            Public Function MoveNext() As Boolean Implements IEnumerator.MoveNext
                EnsureNotDisposed()
                ' Integer.MaxValue marks the enumerator as exhausted. It also keeps _index + 1
                ' from throwing OverflowException under VB's checked arithmetic. Once it is set,
                ' MoveNext stays False until Reset, even if items are appended later.
                If _index = Integer.MaxValue Then Return False

                Dim nextIndex As Integer = _index + 1
                ' An empty list ends on the first call. The upper bound is rechecked on each call,
                ' so a list that shrinks ends the loop early.
                If nextIndex >= 0 AndAlso nextIndex < _items.Count Then
                    _index = nextIndex
                    Return True
                Else
                    ' The enumerator is parked at the sentinel so that Current throws after the
                    ' end.
                    _index = Integer.MaxValue
                    Return False
                End If
            End Function

            ''' <summary>
            ''' Sets the enumerator to its initial position, which is before the first element.
            ''' </summary>
            Public Sub Reset() Implements IEnumerator.Reset
                EnsureNotDisposed()
                ' Reset is allowed at any point before Dispose and restarts before the first
                ' element.
                _index = -1
            End Sub

            ''' <summary>
            ''' Performs application-defined tasks associated with freeing, releasing, or resetting unmanaged resources.
            ''' </summary>
            ''' <param name="disposing">True to release both managed and unmanaged resources; False to release only unmanaged resources.</param>
            Protected Overridable Sub Dispose(disposing As Boolean)
                ' Repeated Dispose calls are harmless.
                If Not _disposed Then
                    ' Keine unverwalteten Ressourcen – Flag zur Verhinderung von Mehrfach-Dispose.
                    _disposed = True
                End If
            End Sub

            ''' <summary>
            ''' Releases the resources used by the enumerator.
            ''' </summary>
            Public Sub Dispose() Implements IDisposable.Dispose
                Dispose(True)
                GC.SuppressFinalize(Me)
            End Sub

            ''' <summary>
            ''' Ensures the enumerator has not been disposed.
            ''' </summary>
            Private Sub EnsureNotDisposed()
                ' After Dispose, Current, MoveNext and Reset throw. Dispose itself does not.
                If _disposed Then Throw New ObjectDisposedException(Me.GetType().FullName)
            End Sub

        End Class

    End Class


    ''' <summary>
    ''' Represents a single entry in a collection of subordinate nodes within an interconnected node structure.
    ''' </summary>
    <DataContract()>
    Public Class SubordinateNodeEntriy

        ''' <summary>
        ''' An entry wraps a full Node, which can hold its own SubordinateNodes, so entries nest to
        ''' any depth.
        ''' </summary>
        <DataMember>
        Public Property Node As Quavevo.Ontology.InnerWorld.Node

        ''' <summary>
        ''' Gets the JSON.
        ''' </summary>
        ''' <returns>System.String.</returns>
        Public Function GetJSON() As String

            Return SerializeObject(Of SubordinateNodeEntriy)(Me)
        End Function

    End Class


End Namespace
