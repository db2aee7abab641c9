' Stand-in for the DevExpress WinForms controls (no registry serves them): written from the callers
' in this repository, only the types and members they use, built on System.Windows.Forms.
Imports System.Collections.ObjectModel

Namespace Utils

    Public Enum DefaultBoolean
        [Default]
        [True]
        [False]
    End Enum

    Public Enum HorzAlignment
        [Default]
        Near
        Center
        Far
    End Enum

    ''' <summary>A collection that takes ranges (typed arrays or another collection) and tells when it changes.</summary>
    Public Class ItemCollection(Of T)
        Inherits Collection(Of T)

        Friend Event Changed As EventHandler

        Public Sub AddRange(items As IEnumerable)
            For Each xItem As Object In items
                Add(CType(xItem, T))
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As T)
            MyBase.InsertItem(index, item)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

    End Class

    ''' <summary>The images of an ImageCollection as stored in a form's resources; the stand-in keeps none.</summary>
    Public Class ImageCollectionStreamer
    End Class

    Public Class ImageCollection
        Inherits Component
        Implements ISupportInitialize

        Public Property ImageStream As ImageCollectionStreamer
        Public ReadOnly Property Images As New ImageKeys

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

    End Class

    Public Class ImageKeys
        Inherits Dictionary(Of Integer, String)

        Public Sub SetKeyName(index As Integer, name As String)
            Me(index) = name
        End Sub

    End Class

    Public Class ImageOptions
        Public Property Image As Image
        Public Property AllowGlyphSkinning As DefaultBoolean
    End Class

    Public Class AppearanceOptions
        Public Property UseFont As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseTextOptions As Boolean
    End Class

    Public Class TextOptions
        Public Property HAlignment As HorzAlignment
    End Class

    Public Class AppearanceObject
        Public Property Font As Font
        Public Property ForeColor As Color
        Public ReadOnly Property Options As New AppearanceOptions
        Public ReadOnly Property TextOptions As New TextOptions
    End Class

End Namespace
