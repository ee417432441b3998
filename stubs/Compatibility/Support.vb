' Stand-in for the VB6 compatibility library (Microsoft.VisualBasic.Compatibility): only the
' members that GomicalEx calls, written from its callers.
Namespace Microsoft.VisualBasic.Compatibility.VB6

    Public Enum FormShowConstants
        Modeless = 0
        Modal = 1
    End Enum

    Public Module Support

        ''' <summary>
        ''' VB6 Format: date text is read as a date, and in a date style "m" is the month
        ''' unless it follows an hour ("n" is the minute).
        ''' </summary>
        Public Function Format(ByVal expression As Object, Optional ByVal style As String = "") As String
            If TypeOf expression Is String AndAlso IsDate(expression) Then expression = CDate(expression)
            If TypeOf expression Is Date Then
                Dim sb As New System.Text.StringBuilder
                Dim afterHour As Boolean = False
                For Each c As Char In style
                    Select Case c
                        Case "m"c
                            sb.Append(If(afterHour, "m"c, "M"c))
                        Case "n"c
                            sb.Append("m"c)
                        Case "h"c, "H"c
                            afterHour = True
                            sb.Append(c)
                        Case "y"c, "d"c, "M"c
                            afterHour = False
                            sb.Append(c)
                        Case Else
                            sb.Append(c)
                    End Select
                Next
                Return Strings.Format(expression, sb.ToString())
            End If
            Return Strings.Format(expression, style)
        End Function

        Public Sub ShowForm(ByVal form As Form, Optional ByVal modal As Integer = FormShowConstants.Modeless, Optional ByVal owner As Form = Nothing)
            If modal = FormShowConstants.Modal Then
                form.ShowDialog(owner)
            Else
                form.Show(owner)
            End If
        End Sub

        ''' <summary>VB6 List(index): an index past the last item reads as "".</summary>
        Public Function GetItemString(ByVal list As ListBox, ByVal index As Integer) As String
            If index >= list.Items.Count Then Return ""
            Return list.GetItemText(list.Items(index))
        End Function

        Public Function FontChangeName(ByVal current As Font, ByVal name As String) As Font
            Return New Font(name, current.Size, current.Style, current.Unit)
        End Function

        Public Function FontChangeSize(ByVal current As Font, ByVal size As Single) As Font
            Return New Font(current.FontFamily, size, current.Style, current.Unit)
        End Function

        Public Function FontChangeBold(ByVal current As Font, ByVal bold As Boolean) As Font
            Return New Font(current, If(bold, current.Style Or FontStyle.Bold, current.Style And Not FontStyle.Bold))
        End Function

        Public Function FontChangeItalic(ByVal current As Font, ByVal italic As Boolean) As Font
            Return New Font(current, If(italic, current.Style Or FontStyle.Italic, current.Style And Not FontStyle.Italic))
        End Function

    End Module

End Namespace
