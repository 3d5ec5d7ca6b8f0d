' Stand-in for NHunspell (the Hunspell spell checker for .NET): a plain stand-in written for this
' project. It keeps only the members QUAREVAN uses and hands the work on to the WeCantSpell.Hunspell
' package, which reads the same .aff/.dic dictionary files.
Imports WeCantSpell.Hunspell

Namespace NHunspell

    ''' <summary>A spell checker loaded from one affix file and one dictionary file.</summary>
    Public Class Hunspell
        Implements IDisposable

        Private wordList As WordList

        Public Sub New(affPath As String, dicPath As String)
            wordList = WeCantSpell.Hunspell.WordList.CreateFromFiles(dicPath, affPath)
        End Sub

        ''' <summary>True when the dictionary accepts the word.</summary>
        Public Function Spell(word As String) As Boolean
            CheckNotDisposed()
            If String.IsNullOrEmpty(word) Then Return False
            Return wordList.Check(word)
        End Function

        ''' <summary>The dictionary's suggestions for the word, best first.</summary>
        Public Function Suggest(word As String) As List(Of String)
            CheckNotDisposed()
            If String.IsNullOrEmpty(word) Then Return New List(Of String)()
            Return New List(Of String)(wordList.Suggest(word))
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            wordList = Nothing
        End Sub

        Private Sub CheckNotDisposed()
            If wordList Is Nothing Then Throw New ObjectDisposedException("Hunspell")
        End Sub

    End Class

End Namespace
