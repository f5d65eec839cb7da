Imports System.Data.Odbc

''' <summary>
''' Holds one customer record as plain fields behind get and set pairs. LoadRecord fills the fields
''' from six queries keyed by the record number, and SaveRecord writes them all in one statement
''' inside a transaction. recordId stays 0 until a load finds a row, and SaveRecord takes 0 to mean
''' a new record.
''' </summary>
Public NotInheritable Class RecordStore
    ''' <summary>
    ''' Stays 0 until LoadRecord finds a row. SaveRecord reads 0 as a new record whose id must be
    ''' fetched.
    ''' </summary>
    Private recordId As Integer
    ''' <summary>
    ''' Set only by SaveRecord, either to the fetched id for a new record or to recordId for a
    ''' loaded one.
    ''' </summary>
    Private newId As Integer
    ''' <summary>
    ''' primaryPhone is filled by the first LoadRecord query and sent in the third save slot, whose
    ''' parameter is declared with size 15. Like every String field here it starts as String.Empty,
    ''' so a fresh object sends empty text rather than Nothing for it.
    ''' </summary>
    Private primaryPhone As String = String.Empty
    ''' <summary>
    ''' primaryName comes from the first query and travels in save slot 1, whose parameter is
    ''' declared with size 50.
    ''' </summary>
    Private primaryName As String = String.Empty
    ''' <summary>
    ''' primaryCode comes from the first query and travels in save slot 2, whose parameter is
    ''' declared with size 30.
    ''' </summary>
    Private primaryCode As String = String.Empty
    ''' <summary>
    ''' primaryFlag comes from the first query and travels in save slot 6, a VarChar parameter
    ''' declared with size 1.
    ''' </summary>
    Private primaryFlag As String = String.Empty
    ''' <summary>
    ''' primaryNote travels in save slot 4 with declared size 50. Only SetPrimaryNote changes it, so
    ''' it keeps its value across every load.
    ''' </summary>
    Private primaryNote As String = String.Empty
    ''' <summary>
    ''' 0 when unset or unmatched. LoadRecord sets 1 to 6 when the status column matches one of its
    ''' six texts.
    ''' </summary>
    Private status As Integer
    ''' <summary>
    ''' The six extra fields travel in save slots 7 to 12, each bound as a VarChar of size 30. Only
    ''' their setters change them.
    ''' </summary>
    Private extraOne As String = String.Empty
    Private extraTwo As String = String.Empty
    Private extraThree As String = String.Empty
    Private extraFour As String = String.Empty
    Private extraFive As String = String.Empty
    Private extraSix As String = String.Empty
    ''' <summary>
    ''' The detail fields fill save slots 13 to 28. They are declared in the order the second query
    ''' reads them, with detail08 ahead of detail06 and detail07.
    ''' </summary>
    Private detail01 As String = String.Empty
    Private detail02 As String = String.Empty
    Private detail03 As String = String.Empty
    Private detail04 As String = String.Empty
    Private detail05 As String = String.Empty
    Private detail08 As String = String.Empty
    Private detail06 As String = String.Empty
    Private detail07 As String = String.Empty
    Private detail09 As String = String.Empty
    Private detail10 As String = String.Empty
    Private detail11 As String = String.Empty
    Private detail12 As String = String.Empty
    Private detail13 As String = String.Empty
    Private detail14 As String = String.Empty
    Private detail15 As String = String.Empty
    Private detail16 As String = String.Empty
    ''' <summary>
    ''' The summary fields fill save slots 29 to 44 and share the detail block's layout, including
    ''' summary08 ahead of summary06 and summary07.
    ''' </summary>
    Private summary01 As String = String.Empty
    Private summary02 As String = String.Empty
    Private summary03 As String = String.Empty
    Private summary04 As String = String.Empty
    Private summary05 As String = String.Empty
    Private summary08 As String = String.Empty
    Private summary06 As String = String.Empty
    Private summary07 As String = String.Empty
    Private summary09 As String = String.Empty
    Private summary10 As String = String.Empty
    Private summary11 As String = String.Empty
    Private summary12 As String = String.Empty
    Private summary13 As String = String.Empty
    Private summary14 As String = String.Empty
    Private summary15 As String = String.Empty
    Private summary16 As String = String.Empty
    ''' <summary>
    ''' The history fields fill save slots 45 to 60. Here 06, 07 and 08 keep numeric order, and
    ''' history16 is declared ahead of history15, the same order SaveRecord adds their parameters
    ''' in.
    ''' </summary>
    Private history01 As String = String.Empty
    Private history02 As String = String.Empty
    Private history03 As String = String.Empty
    Private history04 As String = String.Empty
    Private history05 As String = String.Empty
    Private history06 As String = String.Empty
    Private history07 As String = String.Empty
    Private history08 As String = String.Empty
    Private history09 As String = String.Empty
    Private history10 As String = String.Empty
    Private history11 As String = String.Empty
    Private history12 As String = String.Empty
    Private history13 As String = String.Empty
    Private history14 As String = String.Empty
    Private history16 As String = String.Empty
    Private history15 As String = String.Empty
    ''' <summary>
    ''' The archive fields fill save slots 61 to 76, laid out like the history block with archive16
    ''' ahead of archive15.
    ''' </summary>
    Private archive01 As String = String.Empty
    Private archive02 As String = String.Empty
    Private archive03 As String = String.Empty
    Private archive04 As String = String.Empty
    Private archive05 As String = String.Empty
    Private archive06 As String = String.Empty
    Private archive07 As String = String.Empty
    Private archive08 As String = String.Empty
    Private archive09 As String = String.Empty
    Private archive10 As String = String.Empty
    Private archive11 As String = String.Empty
    Private archive12 As String = String.Empty
    Private archive13 As String = String.Empty
    Private archive14 As String = String.Empty
    Private archive16 As String = String.Empty
    Private archive15 As String = String.Empty
    ''' <summary>
    ''' The extended fields fill save slots 77 to 92, laid out like the history block with
    ''' extended16 ahead of extended15.
    ''' </summary>
    Private extended01 As String = String.Empty
    Private extended02 As String = String.Empty
    Private extended03 As String = String.Empty
    Private extended04 As String = String.Empty
    Private extended05 As String = String.Empty
    Private extended06 As String = String.Empty
    Private extended07 As String = String.Empty
    Private extended08 As String = String.Empty
    Private extended09 As String = String.Empty
    Private extended10 As String = String.Empty
    Private extended11 As String = String.Empty
    Private extended12 As String = String.Empty
    Private extended13 As String = String.Empty
    Private extended14 As String = String.Empty
    Private extended16 As String = String.Empty
    Private extended15 As String = String.Empty
    Private amount As Double
    ''' <summary>
    ''' remark is read only by the sixth query and is bound last, in save slot 93, as a VarChar of
    ''' size 1.
    ''' </summary>
    Private remark As String = String.Empty
    Private pendingTransaction As OdbcTransaction
    ''' <summary>
    ''' Set once by the constructor and never replaced. This class neither opens nor closes it, so
    ''' its state when SaveRecord runs is up to the caller.
    ''' </summary>
    Private connection As OdbcConnection
    ''' <summary>
    ''' Stays Nothing until a save fails with an OdbcException.
    ''' </summary>
    Private lastError As String


    ''' <summary>
    ''' This connection is used only by SaveRecord.
    ''' </summary>
    Public Sub New(ByVal dbCon As OdbcConnection)
        ' The argument is stored without a check. A Nothing connection is accepted here and fails
        ' only when SaveRecord calls CreateCommand on it.
        Me.connection = dbCon
    End Sub

    ''' <summary>
    ''' Returns Nothing until a save fails. A later successful save does not clear it.
    ''' </summary>
    Public Function GetLastError() As String
        Return Me.lastError
    End Function

    Public Function GetRecordId() As Integer
        ' Returns the key of the most recent LoadRecord whose first query found a row, or 0 if
        ' none has. SaveRecord never changes it, so after a new record is saved this still returns
        ' 0 while GetNewId holds the fetched id, and a second SaveRecord on the same object takes
        ' the new-record path again.
        Return Me.recordId
    End Function

    ''' <summary>
    ''' Meaningful only after SaveRecord, where 0 means the save reported failure.
    ''' </summary>
    Public Function GetNewId() As Integer
        ' Before any SaveRecord call this returns 0, the Integer default, which reads the same as
        ' a failed save.
        Return Me.newId
    End Function

    ''' <summary>
    ''' Returns String.Empty until a setter or a first LoadRecord query that finds a row supplies a
    ''' value.
    ''' </summary>
    Public Function GetPrimaryPhone() As String
        Return Me.primaryPhone
    End Function

    ''' <summary>
    ''' A value set here lasts until a LoadRecord call whose first query returns a row, which
    ''' overwrites it with the column value.
    ''' </summary>
    Public Sub SetPrimaryPhone(ByVal Value As String)

        Me.primaryPhone = Value

    End Sub

    Public Function GetPrimaryName() As String
        Return Me.primaryName
    End Function

    ''' <summary>
    ''' No length is checked here. The save binds this value as a VarChar declared with size 50.
    ''' </summary>
    Public Sub SetPrimaryName(ByVal Value As String)

        Me.primaryName = Value

    End Sub

    Public Function GetPrimaryCode() As String
        Return Me.primaryCode
    End Function

    ''' <summary>
    ''' Saved in slot 2 with declared size 30, and overwritten by any LoadRecord whose first query
    ''' returns a row.
    ''' </summary>
    Public Sub SetPrimaryCode(ByVal Value As String)

        Me.primaryCode = Value

    End Sub

    Public Function GetPrimaryFlag() As String
        Return Me.primaryFlag
    End Function

    ''' <summary>
    ''' Saved in slot 6, whose parameter is declared with size 1, so this is bound as
    ''' single-character text.
    ''' </summary>
    Public Sub SetPrimaryFlag(ByVal Value As String)

        Me.primaryFlag = Value

    End Sub

    Public Function GetPrimaryNote() As String
        Return Me.primaryNote
    End Function

    ''' <summary>
    ''' This setter is the only way primaryNote changes, so a note set before LoadRecord is still
    ''' present after it and is written by SaveRecord in slot 4.
    ''' </summary>
    Public Sub SetPrimaryNote(ByVal Value As String)

        Me.primaryNote = Value

    End Sub

    ''' <summary>
    ''' Holds 0 for a fresh object, and also for a loaded row whose status text matched none of
    ''' LoadRecord's six texts.
    ''' </summary>
    Public Function GetStatus() As Integer
        Return Me.status
    End Function

    ''' <summary>
    ''' A value set here survives LoadRecord only when the first query returns no row, because a
    ''' found row resets status to 0 before the six matches run.
    ''' </summary>
    Public Sub SetStatus(ByVal Value As Integer)

        Me.status = Value

    End Sub

    Public Function GetExtraOne() As String
        Return Me.extraOne
    End Function

    ''' <summary>
    ''' extraOne is written in save slot 7 and is never filled by LoadRecord, so it carries whatever
    ''' was last set here.
    ''' </summary>
    Public Sub SetExtraOne(ByVal Value As String)

        Me.extraOne = Value

    End Sub

    Public Function GetExtraTwo() As String
        Return Me.extraTwo
    End Function

    ''' <summary>
    ''' Written in save slot 8 with declared size 30.
    ''' </summary>
    Public Sub SetExtraTwo(ByVal Value As String)

        Me.extraTwo = Value

    End Sub

    Public Function GetExtraThree() As String
        Return Me.extraThree
    End Function

    ''' <summary>
    ''' Written in save slot 9 with declared size 30.
    ''' </summary>
    Public Sub SetExtraThree(ByVal Value As String)

        Me.extraThree = Value

    End Sub

    Public Function GetExtraFour() As String
        Return Me.extraFour
    End Function

    ''' <summary>
    ''' Written in save slot 10 with declared size 30.
    ''' </summary>
    Public Sub SetExtraFour(ByVal Value As String)

        Me.extraFour = Value

    End Sub

    Public Function GetExtraFive() As String
        Return Me.extraFive
    End Function

    ''' <summary>
    ''' Written in save slot 11 with declared size 30.
    ''' </summary>
    Public Sub SetExtraFive(ByVal Value As String)

        Me.extraFive = Value

    End Sub

    Public Function GetExtraSix() As String
        Return Me.extraSix
    End Function

    ''' <summary>
    ''' Written in save slot 12, the last of the six extras, with declared size 30.
    ''' </summary>
    Public Sub SetExtraSix(ByVal Value As String)

        Me.extraSix = Value

    End Sub

    Public Function GetAmount() As Double
        Return Me.amount
    End Function

    Public Sub SetAmount(ByVal Value As Double)

        Me.amount = Value

    End Sub

    ''' <summary>
    ''' Each block getter returns String.Empty until its block's query returns a row or its setter
    ''' runs.
    ''' </summary>
    Public Function GetDetail01() As String
        Return Me.detail01
    End Function

    ''' <summary>
    ''' detail01 is read from the first column key of the second query and written in save slot 13
    ''' with declared size 255.
    ''' </summary>
    Public Sub SetDetail01(ByVal Value As String)

        Me.detail01 = Value

    End Sub

    Public Function GetDetail02() As String
        Return Me.detail02
    End Function

    ''' <summary>
    ''' Read from the second column key and written in slot 14 with declared size 253.
    ''' </summary>
    Public Sub SetDetail02(ByVal Value As String)

        Me.detail02 = Value

    End Sub

    Public Function GetDetail03() As String
        Return Me.detail03
    End Function

    ''' <summary>
    ''' Read from the third column key and written in slot 15 with declared size 251.
    ''' </summary>
    Public Sub SetDetail03(ByVal Value As String)

        Me.detail03 = Value

    End Sub

    Public Function GetDetail04() As String
        Return Me.detail04
    End Function

    ''' <summary>
    ''' Read from the fourth column key and written in slot 16 with declared size 249.
    ''' </summary>
    Public Sub SetDetail04(ByVal Value As String)

        Me.detail04 = Value

    End Sub

    Public Function GetDetail05() As String
        Return Me.detail05
    End Function

    ''' <summary>
    ''' Read from the fifth column key and written in slot 17 with declared size 255.
    ''' </summary>
    Public Sub SetDetail05(ByVal Value As String)

        Me.detail05 = Value

    End Sub

    Public Function GetDetail06() As String
        Return Me.detail06
    End Function

    ''' <summary>
    ''' detail06 comes from the seventh column key and goes in save slot 19, whose parameter is
    ''' declared with size 10, the smallest in the block.
    ''' </summary>
    Public Sub SetDetail06(ByVal Value As String)

        Me.detail06 = Value

    End Sub

    Public Function GetDetail07() As String
        Return Me.detail07
    End Function

    ''' <summary>
    ''' detail07 comes from the eighth column key and goes in save slot 20 with declared size 255.
    ''' </summary>
    Public Sub SetDetail07(ByVal Value As String)

        Me.detail07 = Value

    End Sub

    Public Function GetDetail08() As String
        Return Me.detail08
    End Function

    ''' <summary>
    ''' detail08 comes from the sixth column key and goes in save slot 18, so on both load and save
    ''' it sits between detail05 and detail06.
    ''' </summary>
    Public Sub SetDetail08(ByVal Value As String)

        Me.detail08 = Value

    End Sub

    Public Function GetDetail09() As String
        Return Me.detail09
    End Function

    ''' <summary>
    ''' detail09 through detail12 go in slots 21 to 24, each with declared size 21.
    ''' </summary>
    Public Sub SetDetail09(ByVal Value As String)

        Me.detail09 = Value

    End Sub

    Public Function GetDetail10() As String
        Return Me.detail10
    End Function

    Public Sub SetDetail10(ByVal Value As String)

        Me.detail10 = Value

    End Sub

    Public Function GetDetail11() As String
        Return Me.detail11
    End Function

    Public Sub SetDetail11(ByVal Value As String)

        Me.detail11 = Value

    End Sub

    Public Function GetDetail12() As String
        Return Me.detail12
    End Function

    Public Sub SetDetail12(ByVal Value As String)

        Me.detail12 = Value

    End Sub

    Public Function GetDetail13() As String
        Return Me.detail13
    End Function

    Public Sub SetDetail13(ByVal Value As String)

        Me.detail13 = Value

    End Sub

    Public Function GetDetail14() As String
        Return Me.detail14
    End Function

    ''' <summary>
    ''' detail14 goes in slot 26 with declared size 255.
    ''' </summary>
    Public Sub SetDetail14(ByVal Value As String)

        Me.detail14 = Value

    End Sub

    Public Function GetDetail15() As String
        Return Me.detail15
    End Function

    ''' <summary>
    ''' detail15 goes in save slot 27 with declared size 25.
    ''' </summary>
    Public Sub SetDetail15(ByVal Value As String)

        Me.detail15 = Value

    End Sub

    Public Function GetDetail16() As String
        Return Me.detail16
    End Function

    ''' <summary>
    ''' detail16 goes in save slot 28 with declared size 15.
    ''' </summary>
    Public Sub SetDetail16(ByVal Value As String)

        Me.detail16 = Value

    End Sub

    Public Function GetSummary01() As String
        Return Me.summary01
    End Function

    ''' <summary>
    ''' summary01 is read from the first column key of the third query and written in save slot 29.
    ''' Each later summary field sits at the same position within its block as the detail field of
    ''' the same number.
    ''' </summary>
    Public Sub SetSummary01(ByVal Value As String)

        Me.summary01 = Value

    End Sub

    Public Function GetSummary02() As String
        Return Me.summary02
    End Function

    Public Sub SetSummary02(ByVal Value As String)

        Me.summary02 = Value

    End Sub

    Public Function GetSummary03() As String
        Return Me.summary03
    End Function

    ''' <summary>
    ''' summary03 is written in slot 31 with declared size 251.
    ''' </summary>
    Public Sub SetSummary03(ByVal Value As String)

        Me.summary03 = Value

    End Sub

    Public Function GetSummary04() As String
        Return Me.summary04
    End Function

    Public Sub SetSummary04(ByVal Value As String)

        Me.summary04 = Value

    End Sub

    Public Function GetSummary05() As String
        Return Me.summary05
    End Function

    Public Sub SetSummary05(ByVal Value As String)

        Me.summary05 = Value

    End Sub

    Public Function GetSummary06() As String
        Return Me.summary06
    End Function

    ''' <summary>
    ''' summary06 comes from the seventh column key and goes in slot 35, sized 10.
    ''' </summary>
    Public Sub SetSummary06(ByVal Value As String)

        Me.summary06 = Value

    End Sub

    Public Function GetSummary07() As String
        Return Me.summary07
    End Function

    ''' <summary>
    ''' summary07 comes from the eighth column key and goes in slot 36, sized 255.
    ''' </summary>
    Public Sub SetSummary07(ByVal Value As String)

        Me.summary07 = Value

    End Sub

    Public Function GetSummary08() As String
        Return Me.summary08
    End Function

    ''' <summary>
    ''' summary08 is read from the sixth column key and written in save slot 34, ahead of summary06
    ''' and summary07.
    ''' </summary>
    Public Sub SetSummary08(ByVal Value As String)

        Me.summary08 = Value

    End Sub

    Public Function GetSummary09() As String
        Return Me.summary09
    End Function

    Public Sub SetSummary09(ByVal Value As String)

        Me.summary09 = Value

    End Sub

    Public Function GetSummary10() As String
        Return Me.summary10
    End Function

    Public Sub SetSummary10(ByVal Value As String)

        Me.summary10 = Value

    End Sub

    Public Function GetSummary11() As String
        Return Me.summary11
    End Function

    Public Sub SetSummary11(ByVal Value As String)

        Me.summary11 = Value

    End Sub

    Public Function GetSummary12() As String
        Return Me.summary12
    End Function

    Public Sub SetSummary12(ByVal Value As String)

        Me.summary12 = Value

    End Sub

    Public Function GetSummary13() As String
        Return Me.summary13
    End Function

    Public Sub SetSummary13(ByVal Value As String)

        Me.summary13 = Value

    End Sub

    Public Function GetSummary14() As String
        Return Me.summary14
    End Function

    Public Sub SetSummary14(ByVal Value As String)

        Me.summary14 = Value

    End Sub

    Public Function GetSummary15() As String
        Return Me.summary15
    End Function

    ''' <summary>
    ''' summary15 goes in slot 43 with declared size 25.
    ''' </summary>
    Public Sub SetSummary15(ByVal Value As String)

        Me.summary15 = Value

    End Sub

    Public Function GetSummary16() As String
        Return Me.summary16
    End Function

    ''' <summary>
    ''' summary16 goes in slot 44 with declared size 15.
    ''' </summary>
    Public Sub SetSummary16(ByVal Value As String)

        Me.summary16 = Value

    End Sub

    Public Function GetHistory01() As String
        Return Me.history01
    End Function

    ''' <summary>
    ''' history01 is read from the first column key of the fourth query and written in save slot 45.
    ''' </summary>
    Public Sub SetHistory01(ByVal Value As String)

        Me.history01 = Value

    End Sub

    Public Function GetHistory02() As String
        Return Me.history02
    End Function

    Public Sub SetHistory02(ByVal Value As String)

        Me.history02 = Value

    End Sub

    Public Function GetHistory03() As String
        Return Me.history03
    End Function

    Public Sub SetHistory03(ByVal Value As String)

        Me.history03 = Value

    End Sub

    Public Function GetHistory04() As String
        Return Me.history04
    End Function

    Public Sub SetHistory04(ByVal Value As String)

        Me.history04 = Value

    End Sub

    Public Function GetHistory05() As String
        Return Me.history05
    End Function

    Public Sub SetHistory05(ByVal Value As String)

        Me.history05 = Value

    End Sub

    Public Function GetHistory07() As String
        Return Me.history07
    End Function

    ''' <summary>
    ''' history07 comes from the seventh column key and goes in slot 51, sized 10.
    ''' </summary>
    Public Sub SetHistory07(ByVal Value As String)

        Me.history07 = Value

    End Sub

    Public Function GetHistory08() As String
        Return Me.history08
    End Function

    ''' <summary>
    ''' history08 comes from the eighth column key and goes in slot 52, sized 255.
    ''' </summary>
    Public Sub SetHistory08(ByVal Value As String)

        Me.history08 = Value

    End Sub

    Public Function GetHistory06() As String
        Return Me.history06
    End Function

    ''' <summary>
    ''' history06 is read from the sixth column key and written in save slot 50, so in this block
    ''' the field number matches the key position for 06 to 08.
    ''' </summary>
    Public Sub SetHistory06(ByVal Value As String)

        Me.history06 = Value

    End Sub

    Public Function GetHistory09() As String
        Return Me.history09
    End Function

    Public Sub SetHistory09(ByVal Value As String)

        Me.history09 = Value

    End Sub

    Public Function GetHistory10() As String
        Return Me.history10
    End Function

    ''' <summary>
    ''' history10 goes in slot 54 with declared size 21.
    ''' </summary>
    Public Sub SetHistory10(ByVal Value As String)

        Me.history10 = Value

    End Sub

    Public Function GetHistory11() As String
        Return Me.history11
    End Function

    Public Sub SetHistory11(ByVal Value As String)

        Me.history11 = Value

    End Sub

    Public Function GetHistory12() As String
        Return Me.history12
    End Function

    Public Sub SetHistory12(ByVal Value As String)

        Me.history12 = Value

    End Sub

    Public Function GetHistory13() As String
        Return Me.history13
    End Function

    Public Sub SetHistory13(ByVal Value As String)

        Me.history13 = Value

    End Sub

    Public Function GetHistory14() As String
        Return Me.history14
    End Function

    Public Sub SetHistory14(ByVal Value As String)

        Me.history14 = Value

    End Sub

    Public Function GetHistory16() As String
        Return Me.history16
    End Function

    ''' <summary>
    ''' history16 is written in save slot 59 with declared size 25.
    ''' </summary>
    Public Sub SetHistory16(ByVal Value As String)

        Me.history16 = Value

    End Sub

    Public Function GetHistory15() As String
        Return Me.history15
    End Function

    ''' <summary>
    ''' history15 is written in save slot 60, the last of its block, with declared size 15.
    ''' </summary>
    Public Sub SetHistory15(ByVal Value As String)

        Me.history15 = Value

    End Sub

    Public Function GetArchive01() As String
        Return Me.archive01
    End Function

    ''' <summary>
    ''' archive01 is read from the first column key of the fifth query and written in save slot 61.
    ''' </summary>
    Public Sub SetArchive01(ByVal Value As String)

        Me.archive01 = Value

    End Sub

    Public Function GetArchive02() As String
        Return Me.archive02
    End Function

    Public Sub SetArchive02(ByVal Value As String)

        Me.archive02 = Value

    End Sub

    Public Function GetArchive03() As String
        Return Me.archive03
    End Function

    Public Sub SetArchive03(ByVal Value As String)

        Me.archive03 = Value

    End Sub

    Public Function GetArchive04() As String
        Return Me.archive04
    End Function

    Public Sub SetArchive04(ByVal Value As String)

        Me.archive04 = Value

    End Sub

    Public Function GetArchive05() As String
        Return Me.archive05
    End Function

    Public Sub SetArchive05(ByVal Value As String)

        Me.archive05 = Value

    End Sub

    Public Function GetArchive07() As String
        Return Me.archive07
    End Function

    ''' <summary>
    ''' archive07 comes from the seventh column key and goes in slot 67, sized 10.
    ''' </summary>
    Public Sub SetArchive07(ByVal Value As String)

        Me.archive07 = Value

    End Sub

    Public Function GetArchive08() As String
        Return Me.archive08
    End Function

    Public Sub SetArchive08(ByVal Value As String)

        Me.archive08 = Value

    End Sub

    Public Function GetArchive06() As String
        Return Me.archive06
    End Function

    ''' <summary>
    ''' archive06 comes from the sixth column key and goes in slot 66, sized 255.
    ''' </summary>
    Public Sub SetArchive06(ByVal Value As String)

        Me.archive06 = Value

    End Sub

    Public Function GetArchive09() As String
        Return Me.archive09
    End Function

    Public Sub SetArchive09(ByVal Value As String)

        Me.archive09 = Value

    End Sub

    Public Function GetArchive10() As String
        Return Me.archive10
    End Function

    Public Sub SetArchive10(ByVal Value As String)

        Me.archive10 = Value

    End Sub

    Public Function GetArchive11() As String
        Return Me.archive11
    End Function

    Public Sub SetArchive11(ByVal Value As String)

        Me.archive11 = Value

    End Sub

    Public Function GetArchive12() As String
        Return Me.archive12
    End Function

    Public Sub SetArchive12(ByVal Value As String)

        Me.archive12 = Value

    End Sub

    Public Function GetArchive13() As String
        Return Me.archive13
    End Function

    Public Sub SetArchive13(ByVal Value As String)

        Me.archive13 = Value

    End Sub

    Public Function GetArchive14() As String
        Return Me.archive14
    End Function

    Public Sub SetArchive14(ByVal Value As String)

        Me.archive14 = Value

    End Sub

    Public Function GetArchive16() As String
        Return Me.archive16
    End Function

    ''' <summary>
    ''' archive16 is written in save slot 75 and archive15 in slot 76.
    ''' </summary>
    Public Sub SetArchive16(ByVal Value As String)

        Me.archive16 = Value

    End Sub

    Public Function GetArchive15() As String
        Return Me.archive15
    End Function

    Public Sub SetArchive15(ByVal Value As String)

        Me.archive15 = Value

    End Sub

    Public Function GetExtended01() As String
        Return Me.extended01
    End Function

    ''' <summary>
    ''' extended01 is read from the first column key of the sixth query and written in save slot 77.
    ''' </summary>
    Public Sub SetExtended01(ByVal Value As String)

        Me.extended01 = Value

    End Sub

    Public Function GetExtended02() As String
        Return Me.extended02
    End Function

    Public Sub SetExtended02(ByVal Value As String)

        Me.extended02 = Value

    End Sub

    Public Function GetExtended03() As String
        Return Me.extended03
    End Function

    Public Sub SetExtended03(ByVal Value As String)

        Me.extended03 = Value

    End Sub

    Public Function GetExtended04() As String
        Return Me.extended04
    End Function

    Public Sub SetExtended04(ByVal Value As String)

        Me.extended04 = Value

    End Sub

    Public Function GetExtended05() As String
        Return Me.extended05
    End Function

    Public Sub SetExtended05(ByVal Value As String)

        Me.extended05 = Value

    End Sub

    Public Function GetExtended07() As String
        Return Me.extended07
    End Function

    ''' <summary>
    ''' extended07 comes from the seventh column key and goes in slot 83, sized 10.
    ''' </summary>
    Public Sub SetExtended07(ByVal Value As String)

        Me.extended07 = Value

    End Sub

    Public Function GetExtended08() As String
        Return Me.extended08
    End Function

    Public Sub SetExtended08(ByVal Value As String)

        Me.extended08 = Value

    End Sub

    Public Function GetExtended06() As String
        Return Me.extended06
    End Function

    ''' <summary>
    ''' extended06 comes from the sixth column key and goes in slot 82, sized 255.
    ''' </summary>
    Public Sub SetExtended06(ByVal Value As String)

        Me.extended06 = Value

    End Sub

    Public Function GetExtended09() As String
        Return Me.extended09
    End Function

    ''' <summary>
    ''' extended09 goes in slot 85, the first of this block's four slots sized 21.
    ''' </summary>
    Public Sub SetExtended09(ByVal Value As String)

        Me.extended09 = Value

    End Sub

    Public Function GetExtended10() As String
        Return Me.extended10
    End Function

    Public Sub SetExtended10(ByVal Value As String)

        Me.extended10 = Value

    End Sub

    Public Function GetExtended11() As String
        Return Me.extended11
    End Function

    Public Sub SetExtended11(ByVal Value As String)

        Me.extended11 = Value

    End Sub

    Public Function GetExtended12() As String
        Return Me.extended12
    End Function

    Public Sub SetExtended12(ByVal Value As String)

        Me.extended12 = Value

    End Sub

    Public Function GetExtended13() As String
        Return Me.extended13
    End Function

    Public Sub SetExtended13(ByVal Value As String)

        Me.extended13 = Value

    End Sub

    Public Function GetExtended14() As String
        Return Me.extended14
    End Function

    Public Sub SetExtended14(ByVal Value As String)

        Me.extended14 = Value

    End Sub

    Public Function GetExtended16() As String
        Return Me.extended16
    End Function

    ''' <summary>
    ''' extended16 is written in save slot 91 and extended15 in slot 92, just before the remark.
    ''' </summary>
    Public Sub SetExtended16(ByVal Value As String)

        Me.extended16 = Value

    End Sub

    Public Function GetExtended15() As String
        Return Me.extended15
    End Function

    Public Sub SetExtended15(ByVal Value As String)

        Me.extended15 = Value

    End Sub

    ''' <summary>
    ''' Returns String.Empty until it is set here or the sixth query returns a row.
    ''' </summary>
    Public Function GetRemark() As String
        Return Me.remark
    End Function

    ''' <summary>
    ''' The remark changes only here and in the sixth query, and it is bound in save slot 93 with
    ''' declared size 1.
    ''' </summary>
    Public Sub SetRemark(ByVal Value As String)

        Me.remark = Value

    End Sub


    ''' <summary>
    ''' Fills the record from six queries, each built from a resolved text prefix followed by the
    ''' key. Fields whose query returns no row keep their current values. primaryNote, extraOne to
    ''' extraSix and amount are never read here, so they keep whatever the setters gave them.
    ''' </summary>
    Public Sub LoadRecord(ByVal PrimaryKey As Integer)

        ' -1 means there is nothing to load. Every field keeps its current value and recordId is
        ' not touched.
        If PrimaryKey = -1 Then Exit Sub

        ' One command object runs all six queries in turn. Only its CommandText changes between
        ' them, so it stays bound to the same connection throughout.
        Dim idc As OdbcCommand
        idc = New OdbcCommand
        ' Reads go through the provider's connection, not the one passed to the constructor.
        idc.Connection = AppHelpers.Session.GetDbConnection()
        ' PrimaryKey is an Integer, so the appended text is only digits, with a leading minus sign
        ' for negative keys.
        idc.CommandText = StringDecoder.ResolveString(-86042185) & PrimaryKey
        ' Starting at Nothing lets Finally tell whether a reader was ever opened. If the first
        ' ExecuteReader throws, idr stays Nothing and Finally skips the close.
        Dim idr As OdbcDataReader = Nothing
        ' The Try has no Catch, so an exception from any query or conversion leaves LoadRecord.
        ' Fields assigned before the failure keep their new values and the rest keep their old
        ' ones, so the object can end up mixing two loads.
        Try
        idr = idc.ExecuteReader
        ' Only the first row is read. Any further rows the query returns are ignored.
        If idr.Read Then
            ' recordId is set only when the first query finds a row. SaveRecord treats a recordId
            ' of 0 as a new record.
            Me.recordId = PrimaryKey
            ' Each Item value converts to String on assignment. A database NULL arrives as DBNull,
            ' which does not convert to String, so these columns must hold values.
            Me.primaryName = idr.Item(StringDecoder.ResolveString(-86042235))
            Me.primaryCode = idr.Item(StringDecoder.ResolveString(-86042122))
            Me.primaryPhone = idr.Item(StringDecoder.ResolveString(-86042138))
            Me.primaryFlag = idr.Item(StringDecoder.ResolveString(-86042147))
            ' status falls back to 0 when the column matches none of the six texts. The six checks
            ' are separate, so a later match overrides an earlier one.
            Me.status = 0
            ' Each check looks up the status column again by name and compares its Object value
            ' with a resolved text. For example, a column equal to the fourth text passes only
            ' that check and leaves status at 4, and a column equal to none of them leaves the 0
            ' set above.
            If idr.Item(StringDecoder.ResolveString(-86042164)) = StringDecoder.ResolveString(-86042335) Then Me.status = 1
            If idr.Item(StringDecoder.ResolveString(-86042164)) = StringDecoder.ResolveString(-86042321) Then Me.status = 2
            If idr.Item(StringDecoder.ResolveString(-86042164)) = StringDecoder.ResolveString(-86042347) Then Me.status = 3
            If idr.Item(StringDecoder.ResolveString(-86042164)) = StringDecoder.ResolveString(-86042365) Then Me.status = 4
            If idr.Item(StringDecoder.ResolveString(-86042164)) = StringDecoder.ResolveString(-86042359) Then Me.status = 5
            If idr.Item(StringDecoder.ResolveString(-86042164)) = StringDecoder.ResolveString(-86042249) Then Me.status = 6
        End If
        ' The reader must be closed before the command runs its next query, because a command
        ' cannot execute while its reader is still open.
        idr.Close()

        ' The second query appends the key the same way as the first, so key 42 gives the resolved
        ' prefix followed by the characters 42. It runs even when the first query found no row.
        idc.CommandText = StringDecoder.ResolveString(-86042243) & PrimaryKey
        idr = idc.ExecuteReader

        ' When this query returns no row, the sixteen detail fields keep their earlier values. For
        ' example, loading key 7 after key 5, with no detail row for 7, leaves key 5's detail
        ' values next to key 7's primary values.
        If idr.Read Then

            ' The five block queries read the same sixteen column keys, so each returns rows of
            ' one shape and only the field each key fills differs. In this block the sixth key
            ' fills detail08, and the seventh and eighth fill detail06 and detail07. That matches
            ' the slot order SaveRecord sends them in.
            Me.detail01 = idr.Item(StringDecoder.ResolveString(-86042462))
            Me.detail02 = idr.Item(StringDecoder.ResolveString(-86042480))
            Me.detail03 = idr.Item(StringDecoder.ResolveString(-86042490))
            Me.detail04 = idr.Item(StringDecoder.ResolveString(-86042380))
            Me.detail05 = idr.Item(StringDecoder.ResolveString(-86042390))
            Me.detail08 = idr.Item(StringDecoder.ResolveString(-86042409))
            Me.detail06 = idr.Item(StringDecoder.ResolveString(-86042429))
            Me.detail07 = idr.Item(StringDecoder.ResolveString(-86042420))
            Me.detail09 = idr.Item(StringDecoder.ResolveString(-86042562))
            Me.detail10 = idr.Item(StringDecoder.ResolveString(-86042583))
            Me.detail11 = idr.Item(StringDecoder.ResolveString(-86042604))
            Me.detail12 = idr.Item(StringDecoder.ResolveString(-86042617))
            Me.detail13 = idr.Item(StringDecoder.ResolveString(-86042611))
            Me.detail14 = idr.Item(StringDecoder.ResolveString(-86042503))
            Me.detail16 = idr.Item(StringDecoder.ResolveString(-86042521))
            Me.detail15 = idr.Item(StringDecoder.ResolveString(-86042538))

        End If
        ' Closing here frees the command for the third query, for the same reason as the close
        ' after the first block.
        idr.Close()


        ' The third query fills the summary block with the same sixteen column keys the second
        ' used.
        idc.CommandText = StringDecoder.ResolveString(-86042556) & PrimaryKey
        idr = idc.ExecuteReader
        If idr.Read Then

            ' The keys are read in the same order as the detail block, so the sixth key again
            ' fills the 08 field.
            Me.summary01 = idr.Item(StringDecoder.ResolveString(-86042462))
            Me.summary02 = idr.Item(StringDecoder.ResolveString(-86042480))
            Me.summary03 = idr.Item(StringDecoder.ResolveString(-86042490))
            Me.summary04 = idr.Item(StringDecoder.ResolveString(-86042380))
            Me.summary05 = idr.Item(StringDecoder.ResolveString(-86042390))
            Me.summary08 = idr.Item(StringDecoder.ResolveString(-86042409))
            Me.summary06 = idr.Item(StringDecoder.ResolveString(-86042429))
            Me.summary07 = idr.Item(StringDecoder.ResolveString(-86042420))
            Me.summary09 = idr.Item(StringDecoder.ResolveString(-86042562))
            Me.summary10 = idr.Item(StringDecoder.ResolveString(-86042583))
            Me.summary11 = idr.Item(StringDecoder.ResolveString(-86042604))
            Me.summary12 = idr.Item(StringDecoder.ResolveString(-86042617))
            Me.summary13 = idr.Item(StringDecoder.ResolveString(-86042611))
            Me.summary14 = idr.Item(StringDecoder.ResolveString(-86042503))
            Me.summary16 = idr.Item(StringDecoder.ResolveString(-86042521))
            Me.summary15 = idr.Item(StringDecoder.ResolveString(-86042538))

        End If
        idr.Close()

        ' The fourth query fills the history block. A missing row leaves the history fields as
        ' they were.
        idc.CommandText = StringDecoder.ResolveString(-86041719) & PrimaryKey
        idr = idc.ExecuteReader
        If idr.Read Then

            Me.history01 = idr.Item(StringDecoder.ResolveString(-86042462))
            Me.history02 = idr.Item(StringDecoder.ResolveString(-86042480))
            Me.history03 = idr.Item(StringDecoder.ResolveString(-86042490))
            Me.history04 = idr.Item(StringDecoder.ResolveString(-86042380))
            Me.history05 = idr.Item(StringDecoder.ResolveString(-86042390))
            ' From this block on, the sixth, seventh and eighth keys fill 06, 07 and 08 in order.
            ' This again matches SaveRecord's slot order for the block.
            Me.history06 = idr.Item(StringDecoder.ResolveString(-86042409))
            Me.history07 = idr.Item(StringDecoder.ResolveString(-86042429))
            Me.history08 = idr.Item(StringDecoder.ResolveString(-86042420))
            Me.history09 = idr.Item(StringDecoder.ResolveString(-86042562))
            Me.history10 = idr.Item(StringDecoder.ResolveString(-86042583))
            Me.history11 = idr.Item(StringDecoder.ResolveString(-86042604))
            Me.history12 = idr.Item(StringDecoder.ResolveString(-86042617))
            Me.history13 = idr.Item(StringDecoder.ResolveString(-86042611))
            Me.history14 = idr.Item(StringDecoder.ResolveString(-86042503))
            Me.history15 = idr.Item(StringDecoder.ResolveString(-86042521))
            Me.history16 = idr.Item(StringDecoder.ResolveString(-86042538))

        End If
        idr.Close()

        ' The fifth query fills the archive block with the same key order as the history block.
        idc.CommandText = StringDecoder.ResolveString(-86041650) & PrimaryKey
        idr = idc.ExecuteReader
        If idr.Read Then

            Me.archive01 = idr.Item(StringDecoder.ResolveString(-86042462))
            Me.archive02 = idr.Item(StringDecoder.ResolveString(-86042480))
            Me.archive03 = idr.Item(StringDecoder.ResolveString(-86042490))
            Me.archive04 = idr.Item(StringDecoder.ResolveString(-86042380))
            Me.archive05 = idr.Item(StringDecoder.ResolveString(-86042390))
            Me.archive06 = idr.Item(StringDecoder.ResolveString(-86042409))
            Me.archive07 = idr.Item(StringDecoder.ResolveString(-86042429))
            Me.archive08 = idr.Item(StringDecoder.ResolveString(-86042420))
            Me.archive09 = idr.Item(StringDecoder.ResolveString(-86042562))
            Me.archive10 = idr.Item(StringDecoder.ResolveString(-86042583))
            Me.archive11 = idr.Item(StringDecoder.ResolveString(-86042604))
            Me.archive12 = idr.Item(StringDecoder.ResolveString(-86042617))
            Me.archive13 = idr.Item(StringDecoder.ResolveString(-86042611))
            Me.archive14 = idr.Item(StringDecoder.ResolveString(-86042503))
            Me.archive15 = idr.Item(StringDecoder.ResolveString(-86042521))
            Me.archive16 = idr.Item(StringDecoder.ResolveString(-86042538))

        End If
        idr.Close()

        ' The sixth query fills the extended block and, when it returns a row, the remark as well.
        idc.CommandText = StringDecoder.ResolveString(-86041741) & PrimaryKey
        idr = idc.ExecuteReader
        If idr.Read Then

            Me.extended01 = idr.Item(StringDecoder.ResolveString(-86042462))
            Me.extended02 = idr.Item(StringDecoder.ResolveString(-86042480))
            Me.extended03 = idr.Item(StringDecoder.ResolveString(-86042490))
            Me.extended04 = idr.Item(StringDecoder.ResolveString(-86042380))
            Me.extended05 = idr.Item(StringDecoder.ResolveString(-86042390))
            Me.extended06 = idr.Item(StringDecoder.ResolveString(-86042409))
            Me.extended07 = idr.Item(StringDecoder.ResolveString(-86042429))
            Me.extended08 = idr.Item(StringDecoder.ResolveString(-86042420))
            Me.extended09 = idr.Item(StringDecoder.ResolveString(-86042562))
            Me.extended10 = idr.Item(StringDecoder.ResolveString(-86042583))
            Me.extended11 = idr.Item(StringDecoder.ResolveString(-86042604))
            Me.extended12 = idr.Item(StringDecoder.ResolveString(-86042617))
            Me.extended13 = idr.Item(StringDecoder.ResolveString(-86042611))
            Me.extended14 = idr.Item(StringDecoder.ResolveString(-86042503))
            Me.extended15 = idr.Item(StringDecoder.ResolveString(-86042521))
            Me.extended16 = idr.Item(StringDecoder.ResolveString(-86042538))

            ' remark comes only from the sixth query. If that query returns no row, remark keeps
            ' its current value.
            Me.remark = idr.Item(StringDecoder.ResolveString(-86041936))

        End If

        ' This normal-path close means Finally sees IsClosed and does not close the reader a
        ' second time.
        idr.Close()
        Finally
            ' This reaches a reader left open only when an exception is thrown between an
            ' ExecuteReader and its matching Close, such as a failed column conversion. idr always
            ' refers to the latest reader, since each earlier one is closed before being replaced.
            If idr IsNot Nothing AndAlso Not idr.IsClosed Then idr.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Writes every field in one statement under a transaction, then sets newId. Returns True when
    ''' newId is nonzero.
    ''' </summary>
    Public Function SaveRecord() As Boolean

        ' CreateCommand ties the command to the constructor's connection, so the statement and any
        ' later id query both run there.
        Dim idc As OdbcCommand
        ' Saving uses the constructor's connection, while LoadRecord reads through the provider's
        ' connection, so the two may be different connections.
        idc = Me.connection.CreateCommand

        ' The transaction is begun outside the Try, so a failure there reaches the caller without
        ' passing through Catch or Finally, and newId keeps its value from any earlier save.
        Dim trans As OdbcTransaction

        ' The transaction is started on the constructor's connection, which must already be open.
        trans = Me.connection.BeginTransaction
        ' saved turns True only after both the statement and the commit return, and Finally
        ' chooses newId from it.
        Dim saved As Boolean = False

        Try
            ' A command on a connection with an open transaction must carry that transaction, or
            ' ExecuteNonQuery throws before anything is sent.
            idc.Transaction = trans

            ' The statement text is a single resolved string with nothing appended. Every value it
            ' writes comes through the parameters bound below, and recordId is not among them.
            idc.CommandText = StringDecoder.ResolveString(-86041942)

            ' The parameters have no names, so ODBC binds them to the placeholders in the command
            ' text by position. The order of the Add calls below is therefore the contract with
            ' that text. Six primary values, six extras, five blocks of sixteen and one remark
            ' make 93 parameters, so the text must hold 93 placeholders in this same order.
            Dim arsinvuidparam As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 50)
            idc.Parameters.Add(arsinvuidparam)
            ' Slot 2, bound to primaryCode, declared with size 30.
            Dim companycodeparam As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 30)
            idc.Parameters.Add(companycodeparam)
            ' Slot 3, bound to primaryPhone, declared with size 15.
            Dim arsuppidparam As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 15)
            idc.Parameters.Add(arsuppidparam)
            ' Slot 4, bound to primaryNote, declared with size 50.
            Dim arsinvnumparam As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 50)
            idc.Parameters.Add(arsinvnumparam)
            ' Slot 5 is the only Int among the 93 parameters; every other slot is VarChar. It
            ' takes status.
            Dim arsinvoicetypeparam As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.Int, 1)
            idc.Parameters.Add(arsinvoicetypeparam)
            ' Slot 6, bound to primaryFlag, declared with size 1.
            Dim arsinvstatusidparam As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 1)
            idc.Parameters.Add(arsinvstatusidparam)
            ' Slots 7 to 12 take extraOne to extraSix in order, each a VarChar of size 30.
            Dim invnumfirstparam As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 30)
            idc.Parameters.Add(invnumfirstparam)
            Dim invnumlastparam As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 30)
            idc.Parameters.Add(invnumlastparam)
            Dim dtfuparam As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 30)
            idc.Parameters.Add(dtfuparam)
            Dim dtfdparam As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 30)
            idc.Parameters.Add(dtfdparam)
            Dim dtlmuparam As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 30)
            idc.Parameters.Add(dtlmuparam)
            Dim dtlmaparam As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 30)
            idc.Parameters.Add(dtlmaparam)

            ' Slots 13 to 28 hold the detail block. Declared sizes follow position within a block
            ' and repeat in all five blocks: 255, 253, 251, 249, 255, 255, 10, 255, then four of
            ' 21, two of 255, then 25 and 15.
            Dim detail01Param As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 255)
            idc.Parameters.Add(detail01Param)
            Dim detail02Param As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 253)
            idc.Parameters.Add(detail02Param)
            Dim detail03Param As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 251)
            idc.Parameters.Add(detail03Param)
            Dim detail04Param As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 249)
            idc.Parameters.Add(detail04Param)
            Dim detail05Param As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 255)
            idc.Parameters.Add(detail05Param)
            ' detail08 takes the sixth slot, ahead of detail06 and detail07. This matches
            ' LoadRecord, which fills detail08 from the sixth column key. Moving this Add shifts
            ' every later value by one column.
            Dim detail08Param As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 255)
            idc.Parameters.Add(detail08Param)
            ' detail06 takes the seventh position in the block, the one sized 10 in every block.
            Dim detail06Param As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 10)
            idc.Parameters.Add(detail06Param)
            Dim detail07Param As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 255)
            idc.Parameters.Add(detail07Param)
            ' Positions nine to twelve, slots 21 to 24, are the four sized 21.
            Dim detail09Param As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 21)
            idc.Parameters.Add(detail09Param)
            Dim detail10Param As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 21)
            idc.Parameters.Add(detail10Param)
            Dim detail11Param As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 21)
            idc.Parameters.Add(detail11Param)
            Dim detail12Param As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 21)
            idc.Parameters.Add(detail12Param)
            Dim detail13Param As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 255)
            idc.Parameters.Add(detail13Param)
            Dim detail14Param As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 255)
            idc.Parameters.Add(detail14Param)
            ' The last two positions, slots 27 and 28, are sized 25 and 15.
            Dim detail15Param As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 25)
            idc.Parameters.Add(detail15Param)
            Dim detail16Param As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 15)
            idc.Parameters.Add(detail16Param)

            ' The summary block starts at slot 29, sixteen after the detail block's first slot,
            ' and repeats its field order.
            Dim summary01Param As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 255)
            idc.Parameters.Add(summary01Param)
            Dim summary02Param As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 253)
            idc.Parameters.Add(summary02Param)
            Dim summary03Param As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 251)
            idc.Parameters.Add(summary03Param)
            Dim summary04Param As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 249)
            idc.Parameters.Add(summary04Param)
            Dim summary05Param As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 255)
            idc.Parameters.Add(summary05Param)
            ' summary08 takes the sixth slot for the same reason as detail08 in the block above.
            Dim summary08Param As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 255)
            idc.Parameters.Add(summary08Param)
            Dim summary06Param As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 10)
            idc.Parameters.Add(summary06Param)
            Dim summary07Param As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 255)
            idc.Parameters.Add(summary07Param)
            Dim summary09Param As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 21)
            idc.Parameters.Add(summary09Param)
            Dim summary10Param As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 21)
            idc.Parameters.Add(summary10Param)
            Dim summary11Param As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 21)
            idc.Parameters.Add(summary11Param)
            Dim summary12Param As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 21)
            idc.Parameters.Add(summary12Param)
            Dim summary13Param As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 255)
            idc.Parameters.Add(summary13Param)
            Dim summary14Param As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 255)
            idc.Parameters.Add(summary14Param)
            Dim summary15Param As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 25)
            idc.Parameters.Add(summary15Param)
            Dim summary16Param As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 15)
            idc.Parameters.Add(summary16Param)

            ' The history block starts at slot 45. From here on 06, 07 and 08 are added in numeric
            ' order, so slot 50 is history06.
            Dim history01Param As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 255)
            idc.Parameters.Add(history01Param)
            Dim history02Param As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 253)
            idc.Parameters.Add(history02Param)
            Dim history03Param As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 251)
            idc.Parameters.Add(history03Param)
            Dim history04Param As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 249)
            idc.Parameters.Add(history04Param)
            Dim history05Param As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 255)
            idc.Parameters.Add(history05Param)
            Dim history06Param As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 255)
            idc.Parameters.Add(history06Param)
            Dim history07Param As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 10)
            idc.Parameters.Add(history07Param)
            Dim history08Param As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 255)
            idc.Parameters.Add(history08Param)
            Dim history09Param As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 21)
            idc.Parameters.Add(history09Param)
            Dim history10Param As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 21)
            idc.Parameters.Add(history10Param)
            Dim history11Param As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 21)
            idc.Parameters.Add(history11Param)
            Dim history12Param As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 21)
            idc.Parameters.Add(history12Param)
            Dim history13Param As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 255)
            idc.Parameters.Add(history13Param)
            Dim history14Param As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 255)
            idc.Parameters.Add(history14Param)
            ' history16 takes position fifteen, slot 59 with size 25, and history15 takes position
            ' sixteen, slot 60 with size 15.
            Dim history16Param As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 25)
            idc.Parameters.Add(history16Param)
            Dim history15Param As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 15)
            idc.Parameters.Add(history15Param)

            ' The archive block starts at slot 61 and uses the history block's order.
            Dim archive01Param As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 255)
            idc.Parameters.Add(archive01Param)
            Dim archive02Param As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 253)
            idc.Parameters.Add(archive02Param)
            Dim archive03Param As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 251)
            idc.Parameters.Add(archive03Param)
            Dim archive04Param As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 249)
            idc.Parameters.Add(archive04Param)
            Dim archive05Param As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 255)
            idc.Parameters.Add(archive05Param)
            Dim archive06Param As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 255)
            idc.Parameters.Add(archive06Param)
            Dim archive07Param As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 10)
            idc.Parameters.Add(archive07Param)
            Dim archive08Param As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 255)
            idc.Parameters.Add(archive08Param)
            Dim archive09Param As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 21)
            idc.Parameters.Add(archive09Param)
            Dim archive10Param As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 21)
            idc.Parameters.Add(archive10Param)
            Dim archive11Param As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 21)
            idc.Parameters.Add(archive11Param)
            Dim archive12Param As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 21)
            idc.Parameters.Add(archive12Param)
            Dim archive13Param As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 255)
            idc.Parameters.Add(archive13Param)
            Dim archive14Param As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 255)
            idc.Parameters.Add(archive14Param)
            Dim archive16Param As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 25)
            idc.Parameters.Add(archive16Param)
            Dim archive15Param As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 15)
            idc.Parameters.Add(archive15Param)

            ' The extended block starts at slot 77 and ends at slot 92.
            Dim extended01Param As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 255)
            idc.Parameters.Add(extended01Param)
            Dim extended02Param As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 253)
            idc.Parameters.Add(extended02Param)
            Dim extended03Param As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 251)
            idc.Parameters.Add(extended03Param)
            Dim extended04Param As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 249)
            idc.Parameters.Add(extended04Param)
            Dim extended05Param As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 255)
            idc.Parameters.Add(extended05Param)
            Dim extended06Param As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 255)
            idc.Parameters.Add(extended06Param)
            Dim extended07Param As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 10)
            idc.Parameters.Add(extended07Param)
            Dim extended08Param As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 255)
            idc.Parameters.Add(extended08Param)
            Dim extended09Param As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 21)
            idc.Parameters.Add(extended09Param)
            Dim extended10Param As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 21)
            idc.Parameters.Add(extended10Param)
            Dim extended11Param As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 21)
            idc.Parameters.Add(extended11Param)
            Dim extended12Param As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 21)
            idc.Parameters.Add(extended12Param)
            Dim extended13Param As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 255)
            idc.Parameters.Add(extended13Param)
            Dim extended14Param As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 255)
            idc.Parameters.Add(extended14Param)
            Dim extended16Param As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 25)
            idc.Parameters.Add(extended16Param)
            Dim extended15Param As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 15)
            idc.Parameters.Add(extended15Param)

            ' Slot 93 is the last one; it carries remark as a VarChar of size 1.
            Dim shiptoAram As OdbcParameter = New OdbcParameter(String.Empty, OdbcType.VarChar, 1)
            idc.Parameters.Add(shiptoAram)

            ' This assignment order does not decide which column a value lands in. The Add order
            ' above does. Values are read when the command executes, so they can be set after all
            ' parameters are added.
            arsinvuidparam.Value = Me.primaryName
            companycodeparam.Value = Me.primaryCode
            arsuppidparam.Value = Me.primaryPhone
            arsinvnumparam.Value = Me.primaryNote
            ' status is sent as an integer. LoadRecord only produces 0 to 6, but SetStatus accepts
            ' any value.
            arsinvoicetypeparam.Value = Me.status
            arsinvstatusidparam.Value = Me.primaryFlag

            ' Because LoadRecord never fills the extras, an object that was only loaded and never
            ' given extras sends String.Empty in slots 7 to 12.
            invnumfirstparam.Value = Me.extraOne
            invnumlastparam.Value = Me.extraTwo
            dtfuparam.Value = Me.extraThree
            dtfdparam.Value = Me.extraFour
            dtlmuparam.Value = Me.extraFive
            dtlmaparam.Value = Me.extraSix

            ' Pairing here goes by matching names, so swapping two Add calls above would send each
            ' value into the other's column without any change to these lines.
            detail01Param.Value = Me.detail01
            detail02Param.Value = Me.detail02
            detail03Param.Value = Me.detail03
            detail04Param.Value = Me.detail04
            detail05Param.Value = Me.detail05
            detail08Param.Value = Me.detail08
            detail06Param.Value = Me.detail06
            detail07Param.Value = Me.detail07
            detail09Param.Value = Me.detail09
            detail10Param.Value = Me.detail10
            detail11Param.Value = Me.detail11
            detail12Param.Value = Me.detail12
            detail13Param.Value = Me.detail13
            detail14Param.Value = Me.detail14
            detail15Param.Value = Me.detail15
            detail16Param.Value = Me.detail16

            summary01Param.Value = Me.summary01
            summary02Param.Value = Me.summary02
            summary03Param.Value = Me.summary03
            summary04Param.Value = Me.summary04
            summary05Param.Value = Me.summary05
            summary08Param.Value = Me.summary08
            summary06Param.Value = Me.summary06
            summary07Param.Value = Me.summary07
            summary09Param.Value = Me.summary09
            summary10Param.Value = Me.summary10
            summary11Param.Value = Me.summary11
            summary12Param.Value = Me.summary12
            summary13Param.Value = Me.summary13
            summary14Param.Value = Me.summary14
            summary15Param.Value = Me.summary15
            summary16Param.Value = Me.summary16

            history01Param.Value = Me.history01
            history02Param.Value = Me.history02
            history03Param.Value = Me.history03
            history04Param.Value = Me.history04
            history05Param.Value = Me.history05
            history06Param.Value = Me.history06
            history07Param.Value = Me.history07
            history08Param.Value = Me.history08
            history09Param.Value = Me.history09
            history10Param.Value = Me.history10
            history11Param.Value = Me.history11
            history12Param.Value = Me.history12
            history13Param.Value = Me.history13
            history14Param.Value = Me.history14
            history16Param.Value = Me.history16
            history15Param.Value = Me.history15

            archive01Param.Value = Me.archive01
            archive02Param.Value = Me.archive02
            archive03Param.Value = Me.archive03
            archive04Param.Value = Me.archive04
            archive05Param.Value = Me.archive05
            archive06Param.Value = Me.archive06
            archive07Param.Value = Me.archive07
            archive08Param.Value = Me.archive08
            archive09Param.Value = Me.archive09
            archive10Param.Value = Me.archive10
            archive11Param.Value = Me.archive11
            archive12Param.Value = Me.archive12
            archive13Param.Value = Me.archive13
            archive14Param.Value = Me.archive14
            archive16Param.Value = Me.archive16
            archive15Param.Value = Me.archive15

            extended01Param.Value = Me.extended01
            extended02Param.Value = Me.extended02
            extended03Param.Value = Me.extended03
            extended04Param.Value = Me.extended04
            extended05Param.Value = Me.extended05
            extended06Param.Value = Me.extended06
            extended07Param.Value = Me.extended07
            extended08Param.Value = Me.extended08
            extended09Param.Value = Me.extended09
            extended10Param.Value = Me.extended10
            extended11Param.Value = Me.extended11
            extended12Param.Value = Me.extended12
            extended13Param.Value = Me.extended13
            extended14Param.Value = Me.extended14
            extended16Param.Value = Me.extended16
            extended15Param.Value = Me.extended15

            ' The remark travels in the last slot, after all five blocks.
            shiptoAram.Value = Me.remark


            ' The row count that ExecuteNonQuery returns is discarded, so a statement that affects
            ' no rows still counts as success once it returns without an exception.
            idc.ExecuteNonQuery()
            ' Commit runs only after the statement returns. If either call throws an
            ' OdbcException, control jumps to the Catch and saved stays False.
            trans.Commit()
            ' From here on Finally takes one of its two success branches.
            saved = True


        Catch idEX As OdbcException

            ' Only an OdbcException reaches this rollback. Any other exception leaves through
            ' Finally and propagates to the caller.
            idc.Transaction.Rollback()
            ' This is the only place lastError is set, so GetLastError returns the text LogError
            ' gave for the most recent failed save.
            Me.lastError = AppHelpers.Session.GetErrorMessage(idEX)

        Finally
            ' Finally runs after the commit and after the rollback alike. recordId is 0 only when
            ' no LoadRecord call has found a row, so that case is treated as a new record and the
            ' id is fetched from the database. Otherwise the loaded key is reused.
            If Not saved Then
                ' This branch is also reached when an exception other than OdbcException
                ' propagates, so newId is reset to 0 before that exception leaves the method.
                ' recordId is left as it was.
                Me.newId = 0
            ElseIf Me.recordId = 0 Then
                ' This query runs on the same command after the commit. ExecuteScalar returns
                ' Nothing when there is no row, and Nothing converts to Integer 0, so an empty
                ' result leaves newId at 0 and SaveRecord then returns False.
                idc.CommandText = StringDecoder.ResolveString(-86041380)
                ' The first column of the first row becomes newId through an implicit Integer
                ' conversion.
                Me.newId = idc.ExecuteScalar
            Else
                ' No query runs on this path, so a save of a loaded record needs only the one
                ' statement, and newId simply mirrors the loaded key.
                Me.newId = Me.recordId
            End If
        End Try
        ' Success is reported from newId alone: any nonzero id returns True and 0 returns False.
        ' For example, saving a record loaded with key 42 sets newId to 42 and returns True.
        If Me.newId = 0 Then
            ' Reached after a failed save, or after a new-record save whose id query yielded 0.
            Return False
        Else
            ' Reached for any nonzero newId, including a negative one. Loading key -5, which is
            ' not the -1 sentinel, and finding a row makes recordId -5, so a later successful save
            ' returns True with newId -5.
            Return True
        End If


    End Function


End Class
