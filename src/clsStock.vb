''' <summary>
''' Holds one player's stock record. Market and roster values are public fields, the names and photo
''' are private strings behind Get/Set methods, and fourteen private stat arrays are read and
''' written by slot through matching Get/Set pairs. GetPhoto turns the names and the stored Photo
''' into an image file name relative to graphics/players under the application folder. It tries a
''' file named from the names first, then the stored Photo under fac, then default.jpg. Nothing here
''' validates or fills data, so unset numbers read as zero.
''' </summary>
Public Class clsStock

    ''' <summary>
    ''' clsStockList uses the string form of this number as its collection key, so it should differ
    ''' for every stock placed in one list.
    ''' </summary>
    Public StockID As Integer
    Private FirstName As String
    Private LastName As String
    Private Photo As String
    Public SharesOutstanding As Integer
    Public SharePrice As Double
    Public LastPrice As Double
    Public Trading As Boolean
    Public TeamID As Short
    Public ContractYrs As Short
    Public SportID As Short
    Public Position As Short
    Public Experience As Short
    Public DevPath As Short
    Public Streak As Short
    ''' <summary>
    ''' Every stat array is declared with upper bound 3, giving four slots at indices 0 through 3.
    ''' Each Get/Set pair passes iIndex straight to the array, so any other index raises
    ''' IndexOutOfRangeException.
    ''' </summary>
    Private FG2A(3) As Double
    Private FG2M(3) As Double
    Private FG3A(3) As Double
    Private FG3M(3) As Double
    Private FTA(3) As Double
    Private FTM(3) As Double
    Private AST(3) As Double
    Private REB(3) As Double
    Private STL(3) As Double
    Private BLK(3) As Double
    Private TOV(3) As Double
    Private MIN(3) As Double
    Private PTS(3) As Double
    Private GP(3) As Double

    ' get/set FirstName
    Public Function GetFirstName() As String
        Return FirstName
    End Function
    Public Sub SetFirstName(ByVal sFirstName As String)
        FirstName = sFirstName
    End Sub

    ' get/set LastName
    Public Function GetLastName() As String
        Return LastName
    End Function
    Public Sub SetLastName(ByVal sLastName As String)
        LastName = sLastName
    End Sub

    ' get/set Photo
    Public Function GetPhoto() As String
        ' The candidate name is lowercased and trimmed, so first name " Ann " and last name "Lee"
        ' give ann_lee.jpg. Dir returns an empty string when that file is absent.
        If Dir(My.Application.Info.DirectoryPath & "/graphics/players/" & Trim(LCase(FirstName)) & "_" & Trim(LCase(LastName)) & ".jpg") = "" Then
            ' This is reached only when no name-based file exists, so a stored Photo never
            ' overrides that file.
            ' With no stored Photo, Dir would list the fac folder itself.
            If Trim(Photo) = "" Or Dir(My.Application.Info.DirectoryPath & "/graphics/players/fac/" & Trim(Photo)) = "" Then
                ' Neither the name-based file nor the stored Photo file exists, so the caller gets
                ' the shared default image name.
                Return "default.jpg"
            Else
                ' The fac/ prefix keeps this result relative to graphics/players, as the other two
                ' results are.
                Return "fac/" & Trim(Photo)
            End If
        End If
        ' Reached only when the name-based file was found, with the same trimmed lowercase form
        ' that was checked.
        Return Trim(LCase(FirstName)) & "_" & Trim(LCase(LastName)) & ".jpg"
    End Function
    ''' <summary>
    ''' Returns the stored Photo exactly as set, with no trimming and no check that the file exists,
    ''' unlike GetPhoto.
    ''' </summary>
    Public Function GetPhotoPath() As String
        Return Photo
    End Function
    Public Sub SetPhoto(ByVal sPhoto As String)
        Photo = sPhoto
    End Sub

    ' get/set FG2A
    Public Function GetFG2A(ByVal iIndex As Short) As Double
        Return FG2A(iIndex)
    End Function
    ''' <summary>
    ''' The value comes before the slot index, the order every Set method for the stat arrays uses.
    ''' </summary>
    Public Sub SetFG2A(ByVal dFG2A As Double, ByVal iIndex As Short)
        FG2A(iIndex) = dFG2A
    End Sub

    ' get/set FG2M
    Public Function GetFG2M(ByVal iIndex As Short) As Double
        Return FG2M(iIndex)
    End Function
    Public Sub SetFG2M(ByVal dFG2M As Double, ByVal iIndex As Short)
        FG2M(iIndex) = dFG2M
    End Sub

    ' get/set FG3A
    Public Function GetFG3A(ByVal iIndex As Short) As Double
        Return FG3A(iIndex)
    End Function
    Public Sub SetFG3A(ByVal dFG3A As Double, ByVal iIndex As Short)
        FG3A(iIndex) = dFG3A
    End Sub

    ' get/set FG3M
    Public Function GetFG3M(ByVal iIndex As Short) As Double
        Return FG3M(iIndex)
    End Function
    Public Sub SetFG3M(ByVal dFG3M As Double, ByVal iIndex As Short)
        FG3M(iIndex) = dFG3M
    End Sub

    ' get/set FTA
    Public Function GetFTA(ByVal iIndex As Short) As Double
        Return FTA(iIndex)
    End Function
    Public Sub SetFTA(ByVal dFTA As Double, ByVal iIndex As Short)
        FTA(iIndex) = dFTA
    End Sub

    ' get/set FTM
    Public Function GetFTM(ByVal iIndex As Short) As Double
        Return FTM(iIndex)
    End Function
    Public Sub SetFTM(ByVal dFTM As Double, ByVal iIndex As Short)
        FTM(iIndex) = dFTM
    End Sub

    ' get/set AST
    Public Function GetAST(ByVal iIndex As Short) As Double
        Return AST(iIndex)
    End Function
    Public Sub SetAST(ByVal dAST As Double, ByVal iIndex As Short)
        AST(iIndex) = dAST
    End Sub

    ' get/set REB
    Public Function GetREB(ByVal iIndex As Short) As Double
        Return REB(iIndex)
    End Function
    Public Sub SetREB(ByVal dREB As Double, ByVal iIndex As Short)
        REB(iIndex) = dREB
    End Sub

    ' get/set STL
    Public Function GetSTL(ByVal iIndex As Short) As Double
        Return STL(iIndex)
    End Function
    Public Sub SetSTL(ByVal dSTL As Double, ByVal iIndex As Short)
        STL(iIndex) = dSTL
    End Sub

    ' get/set BLK
    Public Function GetBLK(ByVal iIndex As Short) As Double
        Return BLK(iIndex)
    End Function
    Public Sub SetBLK(ByVal dBLK As Double, ByVal iIndex As Short)
        BLK(iIndex) = dBLK
    End Sub

    ' get/set TOV
    Public Function GetTOV(ByVal iIndex As Short) As Double
        Return TOV(iIndex)
    End Function
    Public Sub SetTOV(ByVal dTOV As Double, ByVal iIndex As Short)
        TOV(iIndex) = dTOV
    End Sub

    ' get/set MIN
    Public Function GetMIN(ByVal iIndex As Short) As Double
        Return MIN(iIndex)
    End Function
    Public Sub SetMIN(ByVal dMIN As Double, ByVal iIndex As Short)
        MIN(iIndex) = dMIN
    End Sub

    ' get/set PTS
    Public Function GetPTS(ByVal iIndex As Short) As Double
        Return PTS(iIndex)
    End Function
    Public Sub SetPTS(ByVal dPTS As Double, ByVal iIndex As Short)
        PTS(iIndex) = dPTS
    End Sub

    ' get/set GP
    Public Function GetGP(ByVal iIndex As Short) As Double
        Return GP(iIndex)
    End Function
    Public Sub SetGP(ByVal dGP As Double, ByVal iIndex As Short)
        GP(iIndex) = dGP
    End Sub

End Class
