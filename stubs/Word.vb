' Stand-in for Microsoft.Office.Interop.Word, which is not to be had here (there is no Word and no
' COM): plain classes with settable properties for the members this library calls, and Word's
' enums with Word's own values.
Namespace Microsoft.Office.Interop.Word
    Public Class Application
        Public Property Selection As New Selection
        Public Property ActiveDocument As New Document

        Public Function CentimetersToPoints(ByVal Centimeters As Single) As Single
            Return Centimeters * 72.0F / 2.54F
        End Function

        Public Function PointsToCentimeters(ByVal Points As Single) As Single
            Return Points * 2.54F / 72.0F
        End Function
    End Class

    Public Class Document
        Public ReadOnly Property Styles As New Styles
    End Class

    ''' <summary>A document's styles by name; a name asked for the first time gets a new style.</summary>
    Public Class Styles
        Private ReadOnly 样式 As New Dictionary(Of String, Style)

        Default Public ReadOnly Property Item(ByVal Index As Object) As Style
            Get
                ' A name Word doesn't know is added here as a new, empty style on first lookup,
                ' unlike Word, where asking Styles for a name the document lacks raises an error.
                If Not 样式.ContainsKey(Index) Then 样式(Index) = New Style
                Return 样式(Index)
            End Get
        End Property
    End Class

    Public Class Style
        Public Property Font As New Font
        Public Property ParagraphFormat As New ParagraphFormat
    End Class

    Public Class Range
        Public Property Text As String = ""
        Public Property Font As New Font
        Public Property ParagraphFormat As New ParagraphFormat
        Public Property HighlightColorIndex As Integer
        Public Property Shading As New Shading

        ''' <summary>One Range for each character of Text, carrying this range's formatting.</summary>
        Public ReadOnly Property Characters As Characters
            Get
                Dim c As New Characters
                For Each ch As Char In Text
                    ' Each character range shares this range's own Font, ParagraphFormat and
                    ' Shading objects, so formatting one character changes every character and the
                    ' whole range. In Word, each character range has its own formatting.
                    c.Add(New Range With {.Text = ch, .Font = Font, .ParagraphFormat = ParagraphFormat, .HighlightColorIndex = HighlightColorIndex, .Shading = Shading})
                Next
                Return c
            End Get
        End Property
    End Class

    Public Class Selection
        Public Property StoryType As WdStoryType = WdStoryType.wdMainTextStory
        Public Property Range As New Range
        Public Property Paragraphs As New Paragraphs

        Public ReadOnly Property Font As Font
            Get
                Return Range.Font
            End Get
        End Property

        Public ReadOnly Property Characters As Characters
            Get
                Return Range.Characters
            End Get
        End Property
    End Class

    Public Class Characters
        Inherits System.Collections.ObjectModel.Collection(Of Range)

        Public Shadows Function Item(ByVal Index As Integer) As Range
            Return MyBase.Item(Index - 1)
        End Function
    End Class

    Public Class Paragraph
        Public Property Range As New Range
    End Class

    Public Class Paragraphs
        Inherits System.Collections.ObjectModel.Collection(Of Paragraph)

        Public Shadows Function Item(ByVal Index As Integer) As Paragraph
            Return MyBase.Item(Index - 1)
        End Function
    End Class

    Public Class Shading
        Public Property BackgroundPatternColor As WdColor = WdColor.wdColorAutomatic
        Public Property ForegroundPatternColor As WdColor = WdColor.wdColorAutomatic
    End Class

    Public Class Font
        Public Property Name As String = ""
        Public Property NameAscii As String = ""
        Public Property NameOther As String = ""
        Public Property NameFarEast As String = ""
        Public Property Size As Single = 10.5F
        Public Property Bold As Integer
        Public Property Italic As Integer
        Public Property Underline As WdUnderline
        Public Property StrikeThrough As Integer
        Public Property DoubleStrikeThrough As Integer
        Public Property Color As WdColor = WdColor.wdColorAutomatic
        Public Property UnderlineColor As WdColor = WdColor.wdColorAutomatic
        Public Property Outline As Integer
        Public Property Emboss As Integer
        Public Property Shadow As Integer
        Public Property Hidden As Integer
        Public Property SmallCaps As Integer
        Public Property AllCaps As Integer
        Public Property Engrave As Integer
        Public Property Scaling As Integer = 100
        Public Property Kerning As Single
        Public Property Animation As WdAnimation
        Public Property DisableCharacterSpaceGrid As Boolean
        Public Property EmphasisMark As WdEmphasisMark
    End Class

    Public Class ParagraphFormat
        ReadOnly Property Application As Application
            Get
                ' Each read gives a new Application with its own Selection and ActiveDocument,
                ' unlike Word, where this returns the one running application.
                Return New Application
            End Get
        End Property
        Public Property Alignment As WdParagraphAlignment
        Public Property OutlineLevel As WdOutlineLevel = WdOutlineLevel.wdOutlineLevelBodyText
        Public Property BaseLineAlignment As WdBaselineAlignment = WdBaselineAlignment.wdBaselineAlignAuto
        Public Property LeftIndent As Single
        Public Property RightIndent As Single
        Public Property FirstLineIndent As Single
        Public Property CharacterUnitLeftIndent As Single
        Public Property CharacterUnitRightIndent As Single
        Public Property CharacterUnitFirstLineIndent As Single
        Public Property SpaceBefore As Single
        Public Property SpaceAfter As Single
        Public Property SpaceBeforeAuto As Integer
        Public Property SpaceAfterAuto As Integer
        Public Property LineUnitBefore As Single
        Public Property LineUnitAfter As Single
        Public Property LineSpacing As Single = 12
        Public Property LineSpacingRule As WdLineSpacing
        Public Property WidowControl As Integer
        Public Property KeepWithNext As Integer
        Public Property KeepTogether As Integer
        Public Property PageBreakBefore As Integer
        Public Property NoLineNumber As Integer
        Public Property Hyphenation As Integer
        Public Property FarEastLineBreakControl As Integer
        Public Property WordWrap As Integer
        Public Property HangingPunctuation As Integer
        Public Property HalfWidthPunctuationOnTopOfLine As Integer
        Public Property AddSpaceBetweenFarEastAndAlpha As Integer
        Public Property AddSpaceBetweenFarEastAndDigit As Integer
        Public Property DisableLineHeightGrid As Integer
        Public Property AutoAdjustRightIndent As Integer
        Public Property TabStops As New TabStops

        ''' <summary>A copy whose settings can change without changing the paragraph's; the tab stops are shared.</summary>
        Public Function Duplicate() As ParagraphFormat
            Return DirectCast(MemberwiseClone(), ParagraphFormat)
        End Function
    End Class

    Public Class TabStop
        Public Property Position As Single
        Public Property Alignment As WdTabAlignment
        Public Property CustomTab As Boolean = True
    End Class

    ''' <summary>Custom tab stops kept in order of position; a stop added at a taken position replaces it.</summary>
    Public Class TabStops
        Inherits System.Collections.ObjectModel.Collection(Of TabStop)
        ReadOnly Property Application As Application
            Get
                ' Each read gives a new Application, as with ParagraphFormat.Application, unlike
                ' Word, where this returns the one running application.
                Return New Application
            End Get
        End Property

        ''' <summary>
        ''' The Leader argument is ignored in this stub, while Word sets the tab's leader from it.
        ''' </summary>
        Public Overloads Function Add(ByVal Position As Single, Optional ByVal Alignment As Object = Nothing, Optional ByVal Leader As Object = Nothing) As TabStop
            Dim t As New TabStop With {.Position = Position, .Alignment = If(Alignment, 0)}
            Dim i As Integer = 0
            While i < Count AndAlso Items(i).Position < Position
                i += 1
            End While
            If i < Count AndAlso Items(i).Position = Position Then RemoveAt(i)
            Insert(i, t)
            Return t
        End Function

        Public Sub ClearAll()
            Clear()
        End Sub
    End Class

    Public Enum WdParagraphAlignment
        wdAlignParagraphLeft = 0
        wdAlignParagraphCenter = 1
        wdAlignParagraphRight = 2
        wdAlignParagraphJustify = 3
        wdAlignParagraphDistribute = 4
    End Enum

    Public Enum WdOutlineLevel
        wdOutlineLevel1 = 1
        wdOutlineLevel2 = 2
        wdOutlineLevel3 = 3
        wdOutlineLevel4 = 4
        wdOutlineLevel5 = 5
        wdOutlineLevel6 = 6
        wdOutlineLevel7 = 7
        wdOutlineLevel8 = 8
        wdOutlineLevel9 = 9
        wdOutlineLevelBodyText = 10
    End Enum

    Public Enum WdLineSpacing
        wdLineSpaceSingle = 0
        wdLineSpace1pt5 = 1
        wdLineSpaceDouble = 2
        wdLineSpaceAtLeast = 3
        wdLineSpaceExactly = 4
        wdLineSpaceMultiple = 5
    End Enum

    Public Enum WdBaselineAlignment
        wdBaselineAlignTop = 0
        wdBaselineAlignCenter = 1
        wdBaselineAlignBaseline = 2
        wdBaselineAlignFarEast50 = 3
        wdBaselineAlignAuto = 4
    End Enum

    Public Enum WdTabAlignment
        wdAlignTabLeft = 0
        wdAlignTabCenter = 1
        wdAlignTabRight = 2
        wdAlignTabDecimal = 3
        wdAlignTabBar = 4
        wdAlignTabList = 6
    End Enum

    Public Enum WdTabLeader
        wdTabLeaderSpaces = 0
    End Enum

    Public Enum WdUnderline
        wdUnderlineNone = 0
        wdUnderlineSingle = 1
    End Enum

    Public Enum WdColor
        wdColorAutomatic = -16777216
    End Enum

    Public Enum WdAnimation
        wdAnimationNone = 0
    End Enum

    Public Enum WdEmphasisMark
        wdEmphasisMarkNone = 0
    End Enum

    Public Enum WdStoryType
        wdMainTextStory = 1
    End Enum

    Public Enum WdLineStyle
        wdLineStyleNone = 0
        wdLineStyleSingle = 1
        wdLineStyleDashDotDot = 6
        wdLineStyleDouble = 7
        wdLineStyleTriple = 8
        wdLineStyleEmboss3D = 21
    End Enum

    Public Enum WdLineWidth
        wdLineWidth025pt = 2
        wdLineWidth050pt = 4
        wdLineWidth075pt = 6
        wdLineWidth100pt = 8
        wdLineWidth150pt = 12
        wdLineWidth225pt = 18
        wdLineWidth300pt = 24
        wdLineWidth450pt = 36
        wdLineWidth600pt = 48
    End Enum
End Namespace
