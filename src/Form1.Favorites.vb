' Converts hex text to characters and keeps recently used path lists for the source and target
' sides. AddToFavorites moves the chosen side's current path to the top of a nine-slot list, keeps
' the other non-empty entries in their order, and passes the result to BuildFavorites.
Imports System.Data.OleDb
Imports System.Text
Imports Microsoft.Win32

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Function HexToString(ByVal hex As String) As String

        Dim returnString As New System.Text.StringBuilder(hex.Length \ 2)
        ' Loop through the length of the provided string.  Convert 
        ' each set of 2 digits to a character and add to the string.
        Dim i As Integer
        ' Reads two digits at a time, so an odd trailing digit is ignored; for example, "41424"
        ' gives "AB".
        For i = 0 To (hex.Length - 2) Step 2

            returnString.Append(Chr(System.Convert.ToByte(hex.Substring(i, 2), 16)))
        Next
        ' Convert to string

        Return returnString.ToString
    End Function


#Region " ................................scanning.............."


#End Region

#Region ".............................Add to Favorites List........"


    Private Sub AddToFavorites(ByVal side As String)
        ' Slot 0 is unused, and slots left unfilled stay Nothing.
        Dim myList(9) As String

        If side = "Source" Then

            myList(1) = myPath1
            Dim j As Integer = 2

            For i = 1 To 9
                ' Skipping the current path removes its duplicate, so it appears only once, at the
                ' top.
                If Not FavSource(i) = myPath1 And Not FavSource(i) = "" Then
                    myList(j) = FavSource(i)
                    j += 1
                    ' After nine entries the loop stops, dropping the oldest.
                    If j > 9 Then

                        Exit For
                    End If
                End If
            Next i
            For i = 1 To 9
                FavSource(i) = myList(i)
            Next

            BuildFavorites("Source")
        End If


        ' Works the same way as the source branch, using myPath2 and FavTarget.
        If side = "Target" Then

            myList(1) = myPath2
            Dim j As Integer = 2

            For i = 1 To 9
                If Not FavTarget(i) = myPath2 And Not FavTarget(i) = "" Then
                    myList(j) = FavTarget(i)
                    j += 1
                    If j > 9 Then
                        Exit For
                    End If
                End If
            Next i
            For i = 1 To 9
                FavTarget(i) = myList(i)
            Next

            BuildFavorites("Target")
        End If

    End Sub


#End Region

End Class
