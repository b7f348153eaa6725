Imports System.Runtime.Serialization
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.IO
Imports System.ComponentModel

''' <summary>
''' Builds a catalogue of motor specifications and keeps it as flat rows in a BinaryFormatter file.
''' Each MotorName member has one MotorINF entry, and each entry has a winding array. MD_initial
''' takes one of two paths. If Motor.DB is present it deserializes the rows from it. Otherwise it
''' runs the group methods, whose per-size builders each write one MotorTable slot, then converts
''' the table to rows and saves them. The builders rely on enum values matching the positions in
''' MotrStr, WidingStr and the arrays they size. Only MotorTable2 is filled on both paths, and
''' loading goes through a binder that admits only the row type and its collections.
''' </summary>
Public Class MotorData
#Region "basicData"
    ''' <summary>
    ''' Worked out once when the object is created, from the process working directory rather than
    ''' the executable's folder. Starting the program from another directory therefore reads or
    ''' creates a different Motor.DB.
    ''' </summary>
    Public DataBase_Path As String = Environment.CurrentDirectory & "\Motor.DB"
    ''' <summary>
    ''' GetNames returns the names ordered by value. The builders index this array with a MotorName
    ''' value, which gives the right name only while the enum values run 0, 1, 2 … with no explicit
    ''' assignments.
    ''' </summary>
    Public MotrStr() As String = [Enum].GetNames(GetType(MotorName))
    ''' <summary>
    ''' Same ordering rule as MotrStr, for WidingType. Every builder ReDims Wind to this length and
    ''' takes WType text from here.
    ''' </summary>
    Public WidingStr() As String = [Enum].GetNames(GetType(WidingType))
    ''' <summary>
    ''' Field initializers run in declaration order, so MotrStr must stay above this line or Count
    ''' would be taken on Nothing. The length covers every MotorName member, including the _First
    ''' and _Last entries. No builder fills those, so their Wind stays Nothing and MD_ConvertTo_MD2
    ''' skips them.
    ''' </summary>
    Public MotorTable(MotrStr.Count - 1) As MotorINF
    ''' <summary>
    ''' Nothing until MD_initial has run, unless a caller assigns it first. After a build it holds
    ''' the 157 rows made from the built-in values; after a load it holds whatever list the file
    ''' contained. Edits made through it are not written to disk until a caller passes the list to
    ''' SaveMD_ToFile.
    ''' </summary>
    Public MotorTable2 As BindingList(Of MotorData2)
#End Region

#Region "MethodeSet"
    ''' <summary>
    ''' Only the existence of Motor.DB is checked. Once the file exists, the built-in values below
    ''' are never read again, so edits to them take effect only after the file is deleted. When the
    ''' file is loaded, only MotorTable2 is filled and MotorTable keeps default entries with Name
    ''' and Wind both Nothing.
    ''' </summary>
    Public Sub MD_initial() 'initial Dataset of Motor
        ' A second call in the same run takes this branch once the first call has written the
        ' file. MotorTable2 is then swapped for a newly deserialized list, and anything still
        ' holding the earlier list no longer sees the current data.
        If My.Computer.FileSystem.FileExists(DataBase_Path) Then
            ' The assignment happens only after GetMD_FromFile returns. If reading or
            ' deserializing throws, MotorTable2 keeps its previous value.
            MotorTable2 = GetMD_FromFile(DataBase_Path)
        Else
            ' The six Ironless groups fill 27 slots, every MotorName between IL_First and IL_Last.
            ' In call order they yield 9 + 10 + 15 + 12 + 14 + 12 = 72 rows.
            PM() : PAX() : PBX() : PEX() : PDX() : PDL() '写入直线音圈电机
            ' The nine Iron groups fill the 27 slots between IR_First and IR_Last, three sizes per
            ' group. Some sizes fill two windings and others three, giving 61 rows.
            CA55() : CA75() : CA115() : CB60() : CB80() : CB120() : CC64() : CC84() : CC124() '角度直流电机
            ' These two groups fill the 12 slots between DR_First and DR_Last with two windings
            ' each, 24 rows. DD_First and DD_Last enclose no members, and no builder sets
            ' MotorType.DD.
            DD105() : DR140() '直流力矩电机
            ' All builders must have run before this, because the conversion reads MotorTable by
            ' index. The call order on the lines above does not matter, since each builder writes
            ' only its own MotorName slot. MotorTable2 keeps the converted list itself; the file
            ' just written is not read back.
            MotorTable2 = MD_ConvertTo_MD2(MotorTable) : SaveMD_ToFile(DataBase_Path, MotorTable2) '写入数据库文件
        End If
    End Sub

    ''' <summary>
    ''' Forwards to the three PM builders; each fills W1, W2 and W3, giving 3 + 3 + 3 = 9 rows.
    ''' </summary>
    Private Sub PM()
        PM2() : PM4() : PM6()
    End Sub
    ''' <summary>
    ''' Ironless entry with three windings, where PeakCur is derived as ConCur × ratio: W1 gives 2.5
    ''' × 4 = 10 and W3 gives 10 × 4 = 40. PeakForce sits near 4× ContForce as well: 9.2 × 4 = 36.8
    ''' against 37.
    ''' </summary>
    Private Sub PM2()
        ' The F suffix makes ratio a Single, so ConCur * ratio stays Single like PeakCur.
        Const ratio = 4.0F
        ' With type inference the local takes the MotorName type. Used as an array index it widens
        ' to its integer value, 1 for PM2, so MotorTable and MotrStr are read at the same
        ' position.
        Dim i_name = MotorName.PM2
        With MotorTable(i_name)
            ' Reading MotrStr at the same index as MotorTable keeps name and slot paired. Indexing
            ' with a different MotorName here would label PM2's figures with another motor's name.
            .Name = MotrStr(i_name)
            .MType = MotorType.Ironless
            .PeakForce = 37.0F
            .ContForce = 9.2F
            .MotorL = 40
            .MotorWight = 0.04
            .MagneticWight = 2
            .PolePitch = 15
            ' 28 / 4.9 ≈ 5.71, stored rounded to 5.7.
            .ThermalResistant = 5.7  ' =28/4.9  = DC_temp/Power
            ' Allocates one slot per WidingType, W1 through F. Only the slots set below get a
            ' WType; the rest stay unused and produce no rows.
            ReDim .Wind(WidingStr.Count - 1)
            ' j_wind is inferred as WidingType and reassigned before each With block below. Each
            ' block therefore writes the slot, and takes the WType text, for the value set just
            ' above it; W1 is slot 0.
            Dim j_wind = WidingType.W1
            ' The nested With targets the array element itself, so the assignments land in
            ' MotorTable(i_name).Wind(j_wind) and not in a copy.
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 2.5
                ' PeakCur reads .ConCur from the same slot, so ConCur must be set first. If the
                ' two lines were swapped, the product would use the slot's default 0 and store 0.
                .PeakCur = .ConCur * ratio
                .BEMF = 4.3
                .Resistant = 2.3
                .Induct = 0.09
            End With
            j_wind = WidingType.W2
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 5.0
                ' 5.0 × 4 = 20, twice W1's peak, because ConCur doubles from 2.5 while BEMF halves
                ' from 4.3 to 2.2.
                .PeakCur = .ConCur * ratio
                .BEMF = 2.2
                .Resistant = 0.6
                .Induct = 0.02
            End With
            j_wind = WidingType.W3
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 10.0
                .PeakCur = .ConCur * ratio
                .BEMF = 1.1
                .Resistant = 0.1
                .Induct = 0.01
            End With
        End With
    End Sub    '多气隙无铁心电机
    ''' <summary>
    ''' Same three windings as PM2, with W1 BEMF doubled from 4.3 to 8.6. W2 peak current is 5 × 4 =
    ''' 20.
    ''' </summary>
    Private Sub PM4()
        ' Each Ironless builder declares its own ratio. Changing this one alters only PM4's three
        ' peak currents, currently 2.5 × 4 = 10, 5 × 4 = 20 and 10 × 4 = 40.
        Const ratio = 4.0F
        Dim i_name = MotorName.PM4
        With MotorTable(i_name)
            .Name = MotrStr(i_name)
            .MType = MotorType.Ironless
            ' 74 is twice PM2's 37, and 74 / 18.5 = 4, the same factor used for the peak current.
            .PeakForce = 74.0F
            .ContForce = 18.5F
            .MotorL = 70
            .MotorWight = 0.07
            .MagneticWight = 2
            .PolePitch = 15
            .ThermalResistant = 2.8
            ' ReDim gives this MotorTable element a new, all-default Wind array. Running a builder
            ' again therefore discards whatever windings the slot held before.
            ReDim .Wind(WidingStr.Count - 1)
            Dim j_wind = WidingType.W1
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 2.5
                .PeakCur = .ConCur * ratio
                .BEMF = 8.6
                .Resistant = 4.6
                .Induct = 0.18
            End With
            j_wind = WidingType.W2
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 5.0
                .PeakCur = .ConCur * ratio
                .BEMF = 4.3
                .Resistant = 1.2
                .Induct = 0.04
            End With
            j_wind = WidingType.W3
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 10.0
                ' 10 × 4 = 40, four times W1's 10 since ConCur went 2.5, 5, 10.
                .PeakCur = .ConCur * ratio
                .BEMF = 2.2
                .Resistant = 0.3
                .Induct = 0.01
            End With
        End With
    End Sub
    ''' <summary>
    ''' 58.5 / 24.3 ≈ 2.41 is stored as 2.4. W1 peak current is 2.3 × 4 = 9.2.
    ''' </summary>
    Private Sub PM6()
        Const ratio = 4.0F
        Dim i_name = MotorName.PM6
        With MotorTable(i_name)
            .Name = MotrStr(i_name)
            .MType = MotorType.Ironless
            ' Without an F suffix, 102.1 is a Double literal narrowed to the Single field on
            ' assignment; the builders mix both forms, and the stored value is a Single either
            ' way. 102.1 / 25.5 ≈ 4.0.
            .PeakForce = 102.1
            .ContForce = 25.5
            .MotorL = 100
            .MotorWight = 0.1
            .MagneticWight = 2
            .PolePitch = 15
            .ThermalResistant = 2.4    ' =58.5/24.3   '= DC_temp/PowerDensity'
            ReDim .Wind(WidingStr.Count - 1)
            Dim j_wind = WidingType.W1
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 2.3
                .PeakCur = .ConCur * ratio
                .BEMF = 12.9
                .Resistant = 6.9
                .Induct = 0.3
            End With
            j_wind = WidingType.W2
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 4.6
                ' 4.6 × 4 = 18.4; W2 Resistant 1.7 is about a quarter of W1's 6.9.
                .PeakCur = .ConCur * ratio
                .BEMF = 6.5
                .Resistant = 1.7
                .Induct = 0.07
            End With
            j_wind = WidingType.W3
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 9.2
                ' 9.2 × 4 = 36.8. ConCur doubles at each winding, so the three peaks run 9.2,
                ' 18.4, 36.8.
                .PeakCur = .ConCur * ratio
                .BEMF = 3.2
                .Resistant = 0.4
                .Induct = 0.02
            End With
        End With
    End Sub

    ''' <summary>
    ''' Forwards to the five PAX builders, which yield 1 + 2 + 2 + 3 + 2 = 10 rows.
    ''' </summary>
    Private Sub PAX()
        PAX1() : PAX2() : PAX3() : PAX4() : PAX5()
    End Sub
    ''' <summary>
    ''' Only W1 is filled, so PAX1 yields a single row. Peak current is 1.9 × 4 = 7.6, and 63.6 /
    ''' 22.9 ≈ 2.78 is stored as 2.8.
    ''' </summary>
    Private Sub PAX1()
        Dim i_name = MotorName.PAX1
        ' A Const is fixed at compile time, so declaring it after i_name, as several builders do,
        ' changes nothing in the values produced.
        Const ratio = 4.0F
        With MotorTable(i_name)
            .Name = MotrStr(i_name)
            .MType = MotorType.Ironless
            ' 65.4 / 16.3 ≈ 4.01, close to the current ratio of 4 used below.
            .PeakForce = 65.4
            .ContForce = 16.3
            .MotorL = 50
            .MotorWight = 0.08
            .MagneticWight = 4.4
            .PolePitch = 30
            .ThermalResistant = 2.8    '= 63.6/22.9
            ReDim .Wind(WidingStr.Count - 1)
            Dim j_wind = WidingType.W1
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 1.9
                .PeakCur = .ConCur * ratio
                .BEMF = 10
                .Resistant = 8.5
                .Induct = 1.65
            End With
        End With
    End Sub
    ''' <summary>
    ''' W2 doubles ConCur (1.8 to 3.6) and halves BEMF (20 to 10). Resistant drops by a quarter, 17
    ''' / 4 = 4.25, stored as 4.3.
    ''' </summary>
    Private Sub PAX2()
        Const ratio = 4.0F
        Dim i_name = MotorName.PAX2
        With MotorTable(i_name)
            .Name = MotrStr(i_name)
            .MType = MotorType.Ironless
            ' 123.8 / 31.0 ≈ 3.99.
            .PeakForce = 123.8
            .ContForce = 31.0
            .MotorL = 80
            .MotorWight = 0.13
            .MagneticWight = 4.4
            .PolePitch = 30
            .ThermalResistant = 1.5    '= 47.6/31.7
            ReDim .Wind(WidingStr.Count - 1)
            Dim j_wind = WidingType.W1
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 1.8
                ' 1.8 × 4 = 7.2.
                .PeakCur = .ConCur * ratio
                .BEMF = 20
                .Resistant = 17.0
                .Induct = 3.3
            End With
            j_wind = WidingType.W2
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 3.6
                ' 3.6 × 4 = 14.4, twice W1's peak of 7.2.
                .PeakCur = .ConCur * ratio
                .BEMF = 10
                .Resistant = 4.3
                .Induct = 0.83
            End With
        End With
    End Sub
    ''' <summary>
    ''' 48.4 / 44.0 = 1.1. W1 peak current is 1.7 × 4 = 6.8.
    ''' </summary>
    Private Sub PAX3()
        Dim i_name = MotorName.PAX3
        Const ratio = 4.0F
        With MotorTable(i_name)
            .Name = MotrStr(i_name)
            .MType = MotorType.Ironless
            .PeakForce = 175.4
            .ContForce = 43.9
            ' MotorL rises by 30 per size across the group: 50, 80, 110, 140 and 170 for PAX1 to
            ' PAX5.
            .MotorL = 110
            .MotorWight = 0.18
            .MagneticWight = 4.4
            .PolePitch = 30
            .ThermalResistant = 1.1     '= 48.4/44.0
            ReDim .Wind(WidingStr.Count - 1)
            Dim j_wind = WidingType.W1
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 1.7
                ' 1.7 × 4 = 6.8.
                .PeakCur = .ConCur * ratio
                .BEMF = 30
                ' 25.5 is 1.5 × PAX2's W1 value of 17, matching the step in BEMF from 20 to 30.
                .Resistant = 25.5
                .Induct = 4.95
            End With
            j_wind = WidingType.W2
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 3.4
                ' 3.4 × 4 = 13.6.
                .PeakCur = .ConCur * ratio
                .BEMF = 15
                .Resistant = 6.4
                .Induct = 1.24
            End With
        End With
    End Sub
    ''' <summary>
    ''' Each of the three windings doubles ConCur and halves BEMF: 1.6/40, 3.2/20, 6.4/10. Resistant
    ''' goes 34, 8.5, then 2.1, each step ÷4 with the last one rounded.
    ''' </summary>
    Private Sub PAX4()
        Dim i_name = MotorName.PAX4
        Const ratio = 4.0F
        With MotorTable(i_name)
            .Name = MotrStr(i_name)
            .MType = MotorType.Ironless
            ' 220.2 / 55.0 ≈ 4.0.
            .PeakForce = 220.2
            .ContForce = 55.0
            .MotorL = 140
            .MotorWight = 0.23
            .MagneticWight = 4.4
            .PolePitch = 30
            ' 51.1 / 54.9 ≈ 0.93, stored as 0.9.
            .ThermalResistant = 0.9     '= 51.1/54.9
            ReDim .Wind(WidingStr.Count - 1)
            Dim j_wind = WidingType.W1
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 1.6
                ' 1.6 × 4 = 6.4.
                .PeakCur = .ConCur * ratio
                .BEMF = 40
                .Resistant = 34
                .Induct = 6.6
            End With
            j_wind = WidingType.W2
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 3.2
                ' 3.2 × 4 = 12.8.
                .PeakCur = .ConCur * ratio
                .BEMF = 20
                .Resistant = 8.5
                .Induct = 1.65
            End With
            j_wind = WidingType.W3
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 6.4
                ' 6.4 × 4 = 25.6, the largest peak in the PAX group.
                .PeakCur = .ConCur * ratio
                .BEMF = 10
                .Resistant = 2.1
                .Induct = 0.41
            End With
        End With
    End Sub
    ''' <summary>
    ''' 61.4 / 67.2 ≈ 0.91 is stored as 0.9. W1 peak current is 1.5 × 4 = 6.
    ''' </summary>
    Private Sub PAX5()
        Dim i_name = MotorName.PAX5
        Const ratio = 4.0F
        With MotorTable(i_name)
            .Name = MotrStr(i_name)
            .MType = MotorType.Ironless
            ' 258 / 64.5 = 4 exactly.
            .PeakForce = 258
            .ContForce = 64.5
            .MotorL = 170
            .MotorWight = 0.28
            .MagneticWight = 4.4
            .PolePitch = 30
            .ThermalResistant = 0.9     '= 61.4/67.2
            ReDim .Wind(WidingStr.Count - 1)
            Dim j_wind = WidingType.W1
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 1.5
                .PeakCur = .ConCur * ratio
                ' W1 BEMF climbs 10, 20, 30, 40, 50 over PAX1 to PAX5, so 50 is five times PAX1's
                ' value.
                .BEMF = 50
                .Resistant = 42.7
                .Induct = 8.27
            End With
            j_wind = WidingType.W2
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 3.0
                ' 3.0 × 4 = 12; W2 BEMF 25 is half of W1's 50.
                .PeakCur = .ConCur * ratio
                .BEMF = 25
                .Resistant = 10.7
                .Induct = 2.07
            End With
        End With
    End Sub

    Private Sub PBX()
        ' Forwards to the six PBX builders, which yield 2 + 2 + 3 + 2 + 2 + 4 = 15 rows, the most
        ' of any group.
        PBX2() : PBX3() : PBX4() : PBX5() : PBX6() : PBX8()
    End Sub
    ''' <summary>
    ''' 54.9 / 44.0 ≈ 1.25 is stored as 1.3. W2 peak current is 4.0 × 4 = 16.
    ''' </summary>
    Private Sub PBX2()
        Const ratio = 4.0F
        Dim i_name = MotorName.PBX2
        With MotorTable(i_name)
            .Name = MotrStr(i_name)
            .MType = MotorType.Ironless
            ' 227 / 56.8 ≈ 4.0.
            .PeakForce = 227
            .ContForce = 56.8
            .MotorL = 80.0
            .MotorWight = 0.33
            .MagneticWight = 12.2
            .PolePitch = 30
            .ThermalResistant = 1.3    '= 54.9/44.0
            ReDim .Wind(WidingStr.Count - 1)
            Dim j_wind = WidingType.W1
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 2.0
                ' 2.0 × 4 = 8.
                .PeakCur = .ConCur * ratio
                .BEMF = 33
                .Resistant = 16.5
                .Induct = 5.74
            End With
            j_wind = WidingType.W2
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 4.0
                .PeakCur = .ConCur * ratio
                ' W2 halves W1's BEMF, 33 to 16.5, while ConCur doubles from 2.0 to 4.0. Resistant
                ' drops to about a quarter, 16.5 / 4 ≈ 4.1.
                .BEMF = 16.5
                .Resistant = 4.1
                .Induct = 1.44
            End With
        End With
    End Sub
    ''' <summary>
    ''' 54.9 / 67.2 ≈ 0.82 is stored as 0.8.
    ''' </summary>
    Private Sub PBX3()
        Dim i_name = MotorName.PBX3
        Const ratio = 4.0F
        With MotorTable(i_name)
            .Name = MotrStr(i_name)
            .MType = MotorType.Ironless
            ' 340.6 / 85.1 ≈ 4.0.
            .PeakForce = 340.6
            .ContForce = 85.1
            .MotorL = 110.0
            .MotorWight = 0.44
            .MagneticWight = 12.2
            .PolePitch = 30.0
            .ThermalResistant = 0.8   '= 54.9/67.2
            ReDim .Wind(WidingStr.Count - 1)
            Dim j_wind = WidingType.W1
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 2.0
                ' 2.0 × 4 = 8, the same W1 peak as PBX2.
                .PeakCur = .ConCur * ratio
                ' 49.5 = 1.5 × PBX2's 33.
                .BEMF = 49.5
                .Resistant = 24.8
                .Induct = 8.61
            End With
            j_wind = WidingType.W2
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 4.0
                ' 4.0 × 4 = 16.
                .PeakCur = .ConCur * ratio
                .BEMF = 24.8
                .Resistant = 6.2
                .Induct = 2.15
            End With
        End With

    End Sub
    ''' <summary>
    ''' Three windings; W3 peak current is 7.6 × 4 = 30.4.
    ''' </summary>
    Private Sub PBX4()
        Dim i_name = MotorName.PBX4
        Const ratio = 4.0F
        With MotorTable(i_name)
            .Name = MotrStr(i_name)
            .MType = MotorType.Ironless
            ' 431.4 / 107.8 ≈ 4.0.
            .PeakForce = 431.4
            .ContForce = 107.8
            .MotorL = 140
            .MotorWight = 0.55
            .MagneticWight = 12.2
            .PolePitch = 30
            .ThermalResistant = 0.7
            ReDim .Wind(WidingStr.Count - 1)
            Dim j_wind = WidingType.W1
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 1.9
                ' 1.9 × 4 = 7.6.
                .PeakCur = .ConCur * ratio
                ' 66 is twice PBX2's 33; PBX5, PBX6 and PBX8 continue with 82.5, 99 and 132.
                .BEMF = 66
                .Resistant = 33.0
                .Induct = 11.48
            End With
            j_wind = WidingType.W2
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 3.8
                ' 3.8 × 4 = 15.2.
                .PeakCur = .ConCur * ratio
                .BEMF = 33
                .Resistant = 8.3
                .Induct = 2.87
            End With
            j_wind = WidingType.W3
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 7.6
                .PeakCur = .ConCur * ratio
                .BEMF = 16.5
                .Resistant = 2.1
                .Induct = 0.72
            End With
        End With

    End Sub
    ''' <summary>
    ''' Two windings, sharing MagneticWight 12.2 with the rest of the PBX entries.
    ''' </summary>
    Private Sub PBX5()
        Dim i_name = MotorName.PBX5
        Const ratio = 4.0F
        With MotorTable(i_name)
            .Name = MotrStr(i_name)
            .MType = MotorType.Ironless
            ' 539.2 / 134.8 = 4 exactly.
            .PeakForce = 539.2
            .ContForce = 134.8
            .MotorL = 170
            .MotorWight = 0.72
            .MagneticWight = 12.2
            .PolePitch = 30
            .ThermalResistant = 0.5
            ReDim .Wind(WidingStr.Count - 1)
            Dim j_wind = WidingType.W1
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 1.9
                ' 1.9 × 4 = 7.6, the same as PBX4's W1.
                .PeakCur = .ConCur * ratio
                .BEMF = 82.5
                .Resistant = 41.3
                .Induct = 14.35
            End With
            j_wind = WidingType.W2
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 3.8
                ' 3.8 × 4 = 15.2.
                .PeakCur = .ConCur * ratio
                .BEMF = 41.3
                .Resistant = 10.3
                .Induct = 3.59
            End With
        End With
    End Sub
    ''' <summary>
    ''' Fills W1 and W2. 613 / 153.3 ≈ 4.0, so the force pair follows the same factor as the current
    ''' pair.
    ''' </summary>
    Private Sub PBX6()
        Dim i_name = MotorName.PBX6
        Const ratio = 4.0F
        With MotorTable(i_name)
            .Name = MotrStr(i_name)
            .MType = MotorType.Ironless
            .PeakForce = 613
            .ContForce = 153.3
            .MotorL = 200
            .MotorWight = 0.9
            .MagneticWight = 12.2
            .PolePitch = 30
            .ThermalResistant = 0.5
            ReDim .Wind(WidingStr.Count - 1)
            Dim j_wind = WidingType.W1
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 1.8
                ' 1.8 × 4 = 7.2.
                .PeakCur = .ConCur * ratio
                .BEMF = 99.0
                .Resistant = 49.5
                .Induct = 17.22
            End With
            j_wind = WidingType.W2
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 3.6
                ' 3.6 × 4 = 14.4.
                .PeakCur = .ConCur * ratio
                .BEMF = 49.5
                .Resistant = 12.4
                .Induct = 4.31
            End With
        End With
    End Sub
    ''' <summary>
    ''' The only builder that fills W4, so PBX8 is the only motor with four rows. W4 peak current is
    ''' 13.6 × 4 = 54.4.
    ''' </summary>
    Private Sub PBX8()
        Dim i_name = MotorName.PBX8
        Const ratio = 4.0F
        With MotorTable(i_name)
            .Name = MotrStr(i_name)
            .MType = MotorType.Ironless
            ' 771.9 / 193.0 ≈ 4.0.
            .PeakForce = 771.9
            .ContForce = 193.0
            .MotorL = 260
            .MotorWight = 1.09
            .MagneticWight = 12.2
            .PolePitch = 30
            .ThermalResistant = 0.4
            ReDim .Wind(WidingStr.Count - 1)
            Dim j_wind = WidingType.W1
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 1.7
                ' 1.7 × 4 = 6.8.
                .PeakCur = .ConCur * ratio
                .BEMF = 132.0
                .Resistant = 66.0
                .Induct = 22.96
            End With
            j_wind = WidingType.W2
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 3.4
                ' 3.4 × 4 = 13.6.
                .PeakCur = .ConCur * ratio
                .BEMF = 66.0
                .Resistant = 16.5
                .Induct = 5.74
            End With
            j_wind = WidingType.W3
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 6.8
                ' 6.8 × 4 = 27.2.
                .PeakCur = .ConCur * ratio
                .BEMF = 33.0
                .Resistant = 4.1
                .Induct = 1.44
            End With
            j_wind = WidingType.W4
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 13.6
                .PeakCur = .ConCur * ratio
                .BEMF = 16.5
                .Resistant = 1.0
                .Induct = 0.36
            End With
        End With
    End Sub

    Private Sub PDX()
        ' Forwards to the five PDX builders, which yield 2 + 3 + 3 + 3 + 3 = 14 rows.
        PDX2() : PDX4() : PDX6() : PDX8() : PDX10()
    End Sub
    ''' <summary>
    ''' 35.6 / 80.1 ≈ 0.44 is stored as 0.4. W1 peak current is 2.6 × 4 = 10.4.
    ''' </summary>
    Private Sub PDX2()
        Const ratio = 4.0F
        Dim i_name = MotorName.PDX2
        With MotorTable(i_name)
            .Name = MotrStr(i_name)
            .MType = MotorType.Ironless
            ' 1025.0 / 256.2 ≈ 4.0.
            .PeakForce = 1025.0
            .ContForce = 256.2
            .MotorL = 146
            .MotorWight = 1.3
            .MagneticWight = 29.8
            .PolePitch = 60
            .ThermalResistant = 0.4    '= 35.6/80.1
            ReDim .Wind(WidingStr.Count - 1)
            Dim j_wind = WidingType.W1
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 2.6
                .PeakCur = .ConCur * ratio
                .BEMF = 114.6
                .Resistant = 28.0
                .Induct = 30.32
            End With
            j_wind = WidingType.W2
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 5.2
                ' 5.2 × 4 = 20.8. Resistant 7.0 is a quarter of W1's 28.0, and Induct 7.58 is a
                ' quarter of 30.32.
                .PeakCur = .ConCur * ratio
                .BEMF = 57.3
                .Resistant = 7.0
                .Induct = 7.58
            End With
        End With
    End Sub
    ''' <summary>
    ''' 46.1 / 219.7 ≈ 0.21 is stored as 0.2.
    ''' </summary>
    Private Sub PDX4()
        Dim i_name = MotorName.PDX4
        Const ratio = 4.0F
        With MotorTable(i_name)
            .Name = MotrStr(i_name)
            .MType = MotorType.Ironless
            ' 1892.3 / 473.1 ≈ 4.0.
            .PeakForce = 1892.3
            .ContForce = 473.1
            .MotorL = 266.0
            .MotorWight = 2.8
            .MagneticWight = 29.8
            .PolePitch = 60
            .ThermalResistant = 0.2    '= 46.1/219.7
            ReDim .Wind(WidingStr.Count - 1)
            Dim j_wind = WidingType.W1
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 2.4
                ' 2.4 × 4 = 9.6.
                .PeakCur = .ConCur * ratio
                .BEMF = 229.2
                .Resistant = 56.0
                .Induct = 60.64
            End With
            j_wind = WidingType.W2
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 4.7
                ' 4.7 × 4 = 18.8.
                .PeakCur = .ConCur * ratio
                .BEMF = 114.6
                .Resistant = 14.0
                .Induct = 15.16
            End With
            j_wind = WidingType.W3
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 9.6
                ' 9.6 × 4 = 38.4.
                .PeakCur = .ConCur * ratio
                .BEMF = 57.3
                .Resistant = 3.5
                .Induct = 3.79
            End With
        End With
    End Sub
    ''' <summary>
    ''' W3 ConCur 14.4 is about three times W2's 4.7 rather than twice, giving peak current 14.4 × 4
    ''' = 57.6.
    ''' </summary>
    Private Sub PDX6()
        Dim i_name = MotorName.PDX6
        Const ratio = 4.0F
        With MotorTable(i_name)
            .Name = MotrStr(i_name)
            .MType = MotorType.Ironless
            ' 2779.3 / 694.8 ≈ 4.0.
            .PeakForce = 2779.3
            .ContForce = 694.8
            .MotorL = 386.0
            .MotorWight = 4.3
            .MagneticWight = 29.8
            .PolePitch = 60.0
            ' PDX6, PDX8 and PDX10 all store 0.1 here.
            .ThermalResistant = 0.1
            ReDim .Wind(WidingStr.Count - 1)
            Dim j_wind = WidingType.W1
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 2.4
                ' 2.4 × 4 = 9.6.
                .PeakCur = .ConCur * ratio
                .BEMF = 343.8
                .Resistant = 84.0
                .Induct = 90.96
            End With
            j_wind = WidingType.W2
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 4.7
                ' 4.7 × 4 = 18.8.
                .PeakCur = .ConCur * ratio
                .BEMF = 171.9
                .Resistant = 21.0
                .Induct = 22.74
            End With
            j_wind = WidingType.W3
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 14.4
                .PeakCur = .ConCur * ratio
                .BEMF = 57.3
                .Resistant = 2.3
                .Induct = 2.53
            End With
        End With
    End Sub
    ''' <summary>
    ''' Three windings with ConCur doubling at each step, 2.2, 4.4 and 8.8, so the peaks computed
    ''' below are 8.8, 17.6 and 35.2.
    ''' </summary>
    Private Sub PDX8()
        Dim i_name = MotorName.PDX8
        Const ratio = 4.0F
        With MotorTable(i_name)
            .Name = MotrStr(i_name)
            .MType = MotorType.Ironless
            ' 3469.2 / 867.3 ≈ 4.0.
            .PeakForce = 3469.2
            .ContForce = 867.3
            .MotorL = 506.0
            .MotorWight = 5.8
            .MagneticWight = 29.8
            .PolePitch = 60.0
            .ThermalResistant = 0.1
            ReDim .Wind(WidingStr.Count - 1)
            Dim j_wind = WidingType.W1
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 2.2
                .PeakCur = .ConCur * ratio
                .BEMF = 458.4
                .Resistant = 112.0
                .Induct = 121.28
            End With
            j_wind = WidingType.W2
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 4.4
                .PeakCur = .ConCur * ratio
                .BEMF = 229.2
                .Resistant = 28.0
                .Induct = 30.32
            End With
            j_wind = WidingType.W3
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 8.8
                .PeakCur = .ConCur * ratio
                .BEMF = 114.6
                .Resistant = 7.0
                .Induct = 7.58
            End With
        End With
    End Sub
    ''' <summary>
    ''' W3 ConCur is written as the integer 11, widened to Single on assignment; peak current is 44.
    ''' </summary>
    Private Sub PDX10()
        Dim i_name = MotorName.PDX10
        Const ratio = 4.0F
        With MotorTable(i_name)
            .Name = MotrStr(i_name)
            .MType = MotorType.Ironless
            ' 4336.5 / 1084.1 ≈ 4.0.
            .PeakForce = 4336.5
            .ContForce = 1084.1
            .MotorL = 626.0
            .MotorWight = 7.3
            .MagneticWight = 29.8
            .PolePitch = 60.0
            .ThermalResistant = 0.1
            ReDim .Wind(WidingStr.Count - 1)
            Dim j_wind = WidingType.W1
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 2.2
                ' 2.2 × 4 = 8.8.
                .PeakCur = .ConCur * ratio
                .BEMF = 573.0
                .Resistant = 140.0
                .Induct = 151.6
            End With
            j_wind = WidingType.W2
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 4.4
                ' 4.4 × 4 = 17.6.
                .PeakCur = .ConCur * ratio
                .BEMF = 286.5
                .Resistant = 35.0
                .Induct = 37.9
            End With
            j_wind = WidingType.W3
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 11
                .PeakCur = .ConCur * ratio
                .BEMF = 114.6
                .Resistant = 5.6
                .Induct = 6.06
            End With
        End With
    End Sub

    Private Sub PDL()
        ' Forwards to the four PDL builders, three windings each, 12 rows in all.
        PDL2() : PDL4() : PDL6() : PDL8()
    End Sub
    ''' <summary>
    ''' 39.2 / 39.2 = 1. W3 peak current is 6.8 × 4 = 27.2.
    ''' </summary>
    Private Sub PDL2()
        Const ratio = 4.0F
        Dim i_name = MotorName.PDL2
        With MotorTable(i_name)
            .Name = MotrStr(i_name)
            .MType = MotorType.Ironless
            ' 657.2 / 164.4 ≈ 4.0.
            .PeakForce = 657.2
            .ContForce = 164.4
            .MotorL = 148
            .MotorWight = 1.6
            .MagneticWight = 25.1
            .PolePitch = 60
            .ThermalResistant = 1    '= 39.2/39.2
            ReDim .Wind(WidingStr.Count - 1)
            Dim j_wind = WidingType.W1
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 1.7
                ' 1.7 × 4 = 6.8.
                .PeakCur = .ConCur * ratio
                .BEMF = 111.6
                .Resistant = 28.0
                .Induct = 30.32
            End With
            j_wind = WidingType.W2
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 3.4
                ' 3.4 × 4 = 13.6.
                .PeakCur = .ConCur * ratio
                .BEMF = 57.3
                .Resistant = 7.0
                .Induct = 7.58
            End With
            j_wind = WidingType.W3
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 6.8
                .PeakCur = .ConCur * ratio
                .BEMF = 28.7
                .Resistant = 1.8
                .Induct = 1.9
            End With
        End With
    End Sub
    ''' <summary>
    ''' 44.8 / 89.6 = 0.5.
    ''' </summary>
    Private Sub PDL4()
        Const ratio = 4.0F
        Dim i_name = MotorName.PDL4
        With MotorTable(i_name)
            .Name = MotrStr(i_name)
            .MType = MotorType.Ironless
            ' 1305.3 / 326.3 ≈ 4.0, and 1305.3 is about twice PDL2's 657.2.
            .PeakForce = 1305.3
            .ContForce = 326.3
            .MotorL = 268
            .MotorWight = 2.6
            .MagneticWight = 25.1
            .PolePitch = 60
            .ThermalResistant = 0.5    '= 44.8/89.6'
            ReDim .Wind(WidingStr.Count - 1)
            Dim j_wind = WidingType.W1
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 1.7
                ' 1.7 × 4 = 6.8.
                .PeakCur = .ConCur * ratio
                .BEMF = 223.2
                .Resistant = 56.0
                .Induct = 60.64
            End With
            j_wind = WidingType.W2
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 3.4
                ' 3.4 × 4 = 13.6.
                .PeakCur = .ConCur * ratio
                .BEMF = 111.6
                .Resistant = 14.0
                .Induct = 15.16
            End With
            j_wind = WidingType.W3
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 6.8
                ' 6.8 × 4 = 27.2.
                .PeakCur = .ConCur * ratio
                .BEMF = 55.8
                .Resistant = 3.5
                .Induct = 3.79
            End With
        End With
    End Sub
    ''' <summary>
    ''' 43.7 / 145.5 ≈ 0.30.
    ''' </summary>
    Private Sub PDL6()
        Const ratio = 4.0F
        Dim i_name = MotorName.PDL6
        With MotorTable(i_name)
            .Name = MotrStr(i_name)
            .MType = MotorType.Ironless
            ' 1900.3 / 475.1 ≈ 4.0.
            .PeakForce = 1900.3
            .ContForce = 475.1
            .MotorL = 388
            .MotorWight = 3.6
            .MagneticWight = 25.1
            .PolePitch = 60
            .ThermalResistant = 0.3 '= 43.7/145.5
            ReDim .Wind(WidingStr.Count - 1)
            Dim j_wind = WidingType.W1
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 1.7
                ' 1.7 × 4 = 6.8.
                .PeakCur = .ConCur * ratio
                .BEMF = 334.8
                .Resistant = 84.0
                .Induct = 90.96
            End With
            j_wind = WidingType.W2
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 3.3
                ' 3.3 × 4 = 13.2.
                .PeakCur = .ConCur * ratio
                .BEMF = 167.4
                .Resistant = 21.0
                .Induct = 22.74
            End With
            j_wind = WidingType.W3
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 10.2
                ' 10.2 × 4 = 40.8. W3 ConCur is about three times W2's 3.3 rather than twice.
                .PeakCur = .ConCur * ratio
                .BEMF = 55.8
                .Resistant = 2.3
                .Induct = 2.5
            End With
        End With
    End Sub
    ''' <summary>
    ''' 43.7 / 174.6 ≈ 0.25, stored as 0.3.
    ''' </summary>
    Private Sub PDL8()
        Const ratio = 4.0F
        Dim i_name = MotorName.PDL8
        With MotorTable(i_name)
            .Name = MotrStr(i_name)
            .MType = MotorType.Ironless
            ' 2457.0 / 614.2 ≈ 4.0.
            .PeakForce = 2457.0
            .ContForce = 614.2
            .MotorL = 508
            .MotorWight = 4.6
            .MagneticWight = 25.1
            .PolePitch = 60
            .ThermalResistant = 0.3   '=   43.7/174.6
            ReDim .Wind(WidingStr.Count - 1)
            Dim j_wind = WidingType.W1
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 1.6
                ' 1.6 × 4 = 6.4.
                .PeakCur = .ConCur * ratio
                .BEMF = 446.4
                .Resistant = 112.0
                .Induct = 121.28
            End With
            j_wind = WidingType.W2
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 3.3
                ' 3.3 × 4 = 13.2.
                .PeakCur = .ConCur * ratio
                .BEMF = 223.2
                .Resistant = 28.0
                .Induct = 30.32
            End With
            j_wind = WidingType.W3
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 6.6
                ' 6.6 × 4 = 26.4.
                .PeakCur = .ConCur * ratio
                .BEMF = 111.6
                .Resistant = 7.0
                .Induct = 7.58
            End With
        End With
    End Sub

    Private Sub PEX()
        ' Forwards to the four PEX builders, three windings each, 12 rows in all.
        PEX2() : PEX4() : PEX6() : PEX8()
    End Sub
    ''' <summary>
    ''' 31.3 / 31.3 = 1.0. W3 peak current is 9.2 × 4 = 36.8.
    ''' </summary>
    Private Sub PEX2()
        Const ratio = 4.0F
        Dim i_name = MotorName.PEX2
        With MotorTable(i_name)
            .Name = MotrStr(i_name)
            .MType = MotorType.Ironless
            ' 526.7 / 131.7 ≈ 4.0.
            .PeakForce = 526.7
            .ContForce = 131.7
            .MotorL = 148
            .MotorWight = 0.9
            .MagneticWight = 15.0
            .PolePitch = 60
            .ThermalResistant = 1.0    '=31.3/31.3'
            ReDim .Wind(WidingStr.Count - 1)
            Dim j_wind = WidingType.W1
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 2.3
                ' 2.3 × 4 = 9.2.
                .PeakCur = .ConCur * ratio
                .BEMF = 66.1
                .Resistant = 15
                .Induct = 12.89
            End With
            j_wind = WidingType.W2
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 4.6
                ' 4.6 × 4 = 18.4. Resistant 3.8 is about a quarter of W1's 15.
                .PeakCur = .ConCur * ratio
                .BEMF = 33.1
                .Resistant = 3.8
                .Induct = 3.22
            End With
            j_wind = WidingType.W3
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 9.2
                .PeakCur = .ConCur * ratio
                .BEMF = 16.5
                .Resistant = 0.9
                .Induct = 0.81
            End With
        End With
    End Sub
    ''' <summary>
    ''' 35.7 / 71.5 ≈ 0.50.
    ''' </summary>
    Private Sub PEX4()
        Const ratio = 4.0F
        Dim i_name = MotorName.PEX4
        With MotorTable(i_name)
            .Name = MotrStr(i_name)
            .MType = MotorType.Ironless
            ' 1053.4 = 2 × PEX2's 526.7, and 1053.4 / 263.4 ≈ 4.0.
            .PeakForce = 1053.4
            .ContForce = 263.4
            .MotorL = 268
            .MotorWight = 1.5
            .MagneticWight = 15.0
            .PolePitch = 60
            .ThermalResistant = 0.5    '= 35.7/71.5
            ReDim .Wind(WidingStr.Count - 1)
            Dim j_wind = WidingType.W1
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 2.3
                ' 2.3 × 4 = 9.2.
                .PeakCur = .ConCur * ratio
                .BEMF = 132.2
                .Resistant = 30
                .Induct = 25.78
            End With
            j_wind = WidingType.W2
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 4.6
                ' 4.6 × 4 = 18.4.
                .PeakCur = .ConCur * ratio
                .BEMF = 66.1
                .Resistant = 7.5
                .Induct = 6.45
            End With
            j_wind = WidingType.W3
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 9.2
                ' 9.2 × 4 = 36.8.
                .PeakCur = .ConCur * ratio
                .BEMF = 33.1
                .Resistant = 1.9
                .Induct = 1.61
            End With
        End With
    End Sub
    ''' <summary>
    ''' 40.9 / 102.2 ≈ 0.40. W3 peak current is 13.2 × 4 = 52.8.
    ''' </summary>
    Private Sub PEX6()
        Dim i_name = MotorName.PEX6
        Const ratio = 4.0F
        With MotorTable(i_name)
            .Name = MotrStr(i_name)
            .MType = MotorType.Ironless
            ' 1511.4 / 377.9 ≈ 4.0.
            .PeakForce = 1511.4
            .ContForce = 377.9
            .MotorL = 388
            .MotorWight = 2.1
            .MagneticWight = 15.0
            .PolePitch = 60
            .ThermalResistant = 0.4 '= 40.9/102.2
            ReDim .Wind(WidingStr.Count - 1)
            Dim j_wind = WidingType.W1
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 2.2
                ' 2.2 × 4 = 8.8.
                .PeakCur = .ConCur * ratio
                .BEMF = 198.3
                .Resistant = 45
                .Induct = 38.67
            End With
            j_wind = WidingType.W2
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 4.4
                ' 4.4 × 4 = 17.6.
                .PeakCur = .ConCur * ratio
                .BEMF = 99.2
                .Resistant = 11.3
                .Induct = 9.67
            End With
            j_wind = WidingType.W3
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                ' W3 ConCur 13.2 is three times W2's 4.4, like PDX6 and PDL6, rather than twice.
                .ConCur = 13.2
                .PeakCur = .ConCur * ratio
                .BEMF = 33.1
                .Resistant = 1.3
                .Induct = 1.07
            End With
        End With
    End Sub
    ''' <summary>
    ''' 36.5 / 121.7 ≈ 0.30.
    ''' </summary>
    Private Sub PEX8()
        Dim i_name = MotorName.PEX8
        Const ratio = 4.0F
        With MotorTable(i_name)
            .Name = MotrStr(i_name)
            .MType = MotorType.Ironless
            ' 1923.6 / 480.9 ≈ 4.0.
            .PeakForce = 1923.6
            .ContForce = 480.9
            .MotorL = 508
            .MotorWight = 2.7
            .MagneticWight = 15.0
            .PolePitch = 60
            .ThermalResistant = 0.3 '= 36.5/121.7
            ReDim .Wind(WidingStr.Count - 1)
            Dim j_wind = WidingType.W1
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 2.1
                ' 2.1 × 4 = 8.4.
                .PeakCur = .ConCur * ratio
                .BEMF = 264.4
                .Resistant = 60
                .Induct = 51.56
            End With
            j_wind = WidingType.W2
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 4.2
                ' 4.2 × 4 = 16.8.
                .PeakCur = .ConCur * ratio
                .BEMF = 132.2
                .Resistant = 15
                .Induct = 12.89
            End With
            j_wind = WidingType.W3
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 8.4
                ' 8.4 × 4 = 33.6.
                .PeakCur = .ConCur * ratio
                .BEMF = 66.1
                .Resistant = 3.8
                .Induct = 3.22
            End With
        End With
    End Sub

    Private Sub CA55()
        ' Forwards to the three CA…_55 builders, three windings each, 9 rows.
        CA2_55() : CA4_55() : CA6_55()
    End Sub
    ''' <summary>
    ''' Iron builders take PeakCur straight from the table instead of ConCur × ratio, and they also
    ''' set AttractionForce and PeakCurrentInLinearRange. Here S, P and D are filled, and 23.6 /
    ''' 18.1 ≈ 1.30.
    ''' </summary>
    Private Sub CA2_55()
        Dim i_name = MotorName.CA2_55
        With MotorTable(i_name)
            .Name = MotrStr(i_name)
            .MType = MotorType.Iron
            ' 242.1 / 94.2 ≈ 2.57, well below the factor of about 4 in the Ironless entries.
            .PeakForce = 242.1
            .ContForce = 94.2
            .MotorL = 97
            .MotorWight = 0.6
            .MagneticWight = 2.6
            .PolePitch = 20.0
            .AttractionForce = 350.0
            .ThermalResistant = 1.3   '=23.6/18.1
            ReDim .Wind(WidingStr.Count - 1)
            Dim j_wind = WidingType.S
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 1.8
                ' Written directly: 5.0 / 1.8 ≈ 2.78. Editing ConCur here does not move PeakCur
                ' the way it would in an Ironless builder.
                .PeakCur = 5.0
                .BEMF = 67.4
                .Resistant = 21.3
                .Induct = 100
                ' In every Iron builder the values set satisfy ConCur < PeakCurrentInLinearRange <
                ' PeakCur, here 1.8 < 3.3 < 5.0. Nothing in the class checks this ordering.
                .PeakCurrentInLinearRange = 3.3
            End With
            j_wind = WidingType.P
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 3.5
                ' 10.0 / 3.5 ≈ 2.86.
                .PeakCur = 10.0
                .BEMF = 33.7
                .Resistant = 5.4
                .Induct = 25.0
                .PeakCurrentInLinearRange = 6.5
            End With
            j_wind = WidingType.D
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                ' D doubles P's ConCur and PeakCur, to 7 and 20, while BEMF halves from 33.7 to
                ' 16.9.
                .ConCur = 7.0
                .PeakCur = 20.0
                .BEMF = 16.9
                .Resistant = 1.4
                .Induct = 3.92
                .PeakCurrentInLinearRange = 13.2
            End With
        End With
    End Sub
    ''' <summary>
    ''' Fills SP where CA2_55 fills S. These are separate WidingType slots, so the rows carry
    ''' different WType text. AttractionForce 700 is 2 × CA2_55's 350.
    ''' </summary>
    Private Sub CA4_55()
        Dim i_name = MotorName.CA4_55
        With MotorTable(i_name)
            .Name = MotrStr(i_name)
            .MType = MotorType.Iron
            ' 484.2 = 2 × CA2_55's 242.1.
            .PeakForce = 484.2
            .ContForce = 188.3
            .MotorL = 177.0
            .MotorWight = 1.1
            .MagneticWight = 2.6
            .PolePitch = 20.0
            .AttractionForce = 700.0
            .ThermalResistant = 0.6
            ReDim .Wind(WidingStr.Count - 1)
            ' SP is WidingType value 5 and S is 4. An SP row therefore carries WType "SP" and
            ' would follow an S row of the same motor in the flat list.
            Dim j_wind = WidingType.SP
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 3.5
                ' 10.0 / 3.5 ≈ 2.86.
                .PeakCur = 10.0
                .BEMF = 67.4
                .Resistant = 10.8
                .Induct = 50.0
                .PeakCurrentInLinearRange = 6.6
            End With
            j_wind = WidingType.P
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 7.0
                .PeakCur = 20.0
                .BEMF = 33.7
                .Resistant = 2.7
                .Induct = 12.5
                .PeakCurrentInLinearRange = 13.2
            End With
            j_wind = WidingType.D
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 14.0
                ' 40 / 14 ≈ 2.86, the same factor as the P winding.
                .PeakCur = 40.0
                .BEMF = 16.9
                .Resistant = 0.7
                .Induct = 1.96
                .PeakCurrentInLinearRange = 20.0
            End With
        End With
    End Sub
    ''' <summary>
    ''' AttractionForce 1050 is 3 × CA2_55's 350. Windings SP, P and D.
    ''' </summary>
    Private Sub CA6_55()
        Dim i_name = MotorName.CA6_55
        With MotorTable(i_name)
            .Name = MotrStr(i_name)
            .MType = MotorType.Iron
            ' 726.3 = 3 × 242.1.
            .PeakForce = 726.3
            .ContForce = 282.5
            .MotorL = 257.0
            .MotorWight = 1.6
            .MagneticWight = 2.6
            .PolePitch = 20.0
            .AttractionForce = 1050.0
            .ThermalResistant = 0.4
            ReDim .Wind(WidingStr.Count - 1)
            Dim j_wind = WidingType.SP
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 3.5
                .PeakCur = 10.0
                .BEMF = 101.1
                .Resistant = 16.2
                .Induct = 75.0
                .PeakCurrentInLinearRange = 6.6
            End With
            j_wind = WidingType.P
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 10.5
                .PeakCur = 30.0
                .BEMF = 33.7
                .Resistant = 1.8
                .Induct = 8.3
                .PeakCurrentInLinearRange = 19.8
            End With
            j_wind = WidingType.D
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 21.0
                ' 60 / 21 ≈ 2.86, the same factor as P's 30 / 10.5.
                .PeakCur = 60.0
                .BEMF = 16.9
                .Resistant = 0.5
                .Induct = 1.4
                .PeakCurrentInLinearRange = 40.0
            End With
        End With
    End Sub

    Private Sub CA75()
        ' Forwards to the three CA…_75 builders, which yield 3 + 3 + 2 = 8 rows.
        CA2_75() : CA4_75() : CA6_75()
    End Sub
    ''' <summary>
    ''' 31.3 / 34.7 ≈ 0.90. Windings S, P and D.
    ''' </summary>
    Private Sub CA2_75()
        Dim i_name = MotorName.CA2_75
        With MotorTable(i_name)
            .Name = MotrStr(i_name)
            .MType = MotorType.Iron
            ' 368.0 / 143.1 ≈ 2.57, the same ratio as CA2_55.
            .PeakForce = 368.0
            .ContForce = 143.1
            .MotorL = 97.0
            .MotorWight = 0.8
            .MagneticWight = 3.5
            .PolePitch = 20.0
            ' CA4_75 and CA6_75 carry 1009 and 1514, close to 2 × 505 = 1010 and 3 × 505 = 1515.
            .AttractionForce = 505.0
            .ThermalResistant = 0.9 '= 31.3/34.7
            ReDim .Wind(WidingStr.Count - 1)
            Dim j_wind = WidingType.S
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 1.8
                ' 5.0 / 1.8 ≈ 2.78.
                .PeakCur = 5.0
                .BEMF = 102.4
                .Resistant = 29.6
                .Induct = 137.03
                .PeakCurrentInLinearRange = 3.3
            End With
            j_wind = WidingType.P
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 3.5
                .PeakCur = 10.0
                .BEMF = 51.2
                .Resistant = 7.4
                .Induct = 34.26
                .PeakCurrentInLinearRange = 6.5
            End With
            j_wind = WidingType.D
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 7.0
                .PeakCur = 20.0
                .BEMF = 25.6
                .Resistant = 1.9
                .Induct = 5.7
                .PeakCurrentInLinearRange = 13.2
            End With
        End With
    End Sub
    ''' <summary>
    ''' Windings SP, P and D, as in CA4_55.
    ''' </summary>
    Private Sub CA4_75()
        Dim i_name = MotorName.CA4_75
        With MotorTable(i_name)
            .Name = MotrStr(i_name)
            .MType = MotorType.Iron
            ' 736.0 = 2 × CA2_75's 368.0.
            .PeakForce = 736.0
            .ContForce = 286.2
            .MotorL = 177.0
            .MotorWight = 1.5
            .MagneticWight = 3.5
            .PolePitch = 20.0
            .AttractionForce = 1009.0
            .ThermalResistant = 0.4
            ReDim .Wind(WidingStr.Count - 1)
            Dim j_wind = WidingType.SP
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                ' SP takes CA2_75's S figures with ConCur and PeakCur doubled and Resistant
                ' halved: 1.8 to 3.5, 5 to 10, 29.6 to 14.8.
                .ConCur = 3.5
                .PeakCur = 10.0
                .BEMF = 102.4
                .Resistant = 14.8
                .Induct = 68.52
                .PeakCurrentInLinearRange = 6.6
            End With
            j_wind = WidingType.P
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 7.0
                .PeakCur = 20.0
                .BEMF = 51.2
                .Resistant = 3.7
                .Induct = 17.13
                .PeakCurrentInLinearRange = 13.2
            End With
            j_wind = WidingType.D
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 14.0
                .PeakCur = 40.0
                .BEMF = 25.6
                .Resistant = 0.9
                .Induct = 2.7
                .PeakCurrentInLinearRange = 20.0
            End With
        End With
    End Sub
    ''' <summary>
    ''' Only P and D are filled.
    ''' </summary>
    Private Sub CA6_75()
        Dim i_name = MotorName.CA6_75
        With MotorTable(i_name)
            .Name = MotrStr(i_name)
            .MType = MotorType.Iron
            ' 1104.0 = 3 × 368.0.
            .PeakForce = 1104.0
            .ContForce = 429.3
            .MotorL = 257.0
            .MotorWight = 2.2
            .MagneticWight = 3.5
            .PolePitch = 20.0
            .AttractionForce = 1514.0
            .ThermalResistant = 0.3
            ReDim .Wind(WidingStr.Count - 1)
            Dim j_wind = WidingType.P
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 10.5
                .PeakCur = 30.0
                .BEMF = 51.2
                .Resistant = 2.5
                .Induct = 11.4
                .PeakCurrentInLinearRange = 19.8
            End With
            j_wind = WidingType.D
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 21.0
                .PeakCur = 60.0
                .BEMF = 25.6
                .Resistant = 0.6
                .Induct = 1.8
                .PeakCurrentInLinearRange = 39.6
            End With
        End With
    End Sub

    Private Sub CA115()
        ' Forwards to the three CA…_115 builders, each filling only P and D, 6 rows.
        CA2_115() : CA4_115() : CA6_115()
    End Sub
    ''' <summary>
    ''' Only P and D are filled.
    ''' </summary>
    Private Sub CA2_115()
        Dim i_name = MotorName.CA2_115
        With MotorTable(i_name)
            .Name = MotrStr(i_name)
            .MType = MotorType.Iron
            ' 588.8 / 229.0 ≈ 2.57.
            .PeakForce = 588.8
            .ContForce = 229.0
            .MotorL = 97.0
            .MotorWight = 1.5
            .MagneticWight = 6.7
            .PolePitch = 20.0
            .AttractionForce = 896.0
            .ThermalResistant = 0.6
            ReDim .Wind(WidingStr.Count - 1)
            Dim j_wind = WidingType.P
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 3.3
                ' 9.5 / 3.3 ≈ 2.88.
                .PeakCur = 9.5
                .BEMF = 86.3
                .Resistant = 11.3
                .Induct = 52.31
                .PeakCurrentInLinearRange = 6.6
            End With
            j_wind = WidingType.D
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 6.7
                .PeakCur = 19.0
                .BEMF = 43.1
                .Resistant = 2.8
                .Induct = 8.68
                .PeakCurrentInLinearRange = 13.2
            End With
        End With
    End Sub
    ''' <summary>
    ''' 34.7 / 101.5 ≈ 0.34 is stored as 0.3.
    ''' </summary>
    Private Sub CA4_115()
        Dim i_name = MotorName.CA4_115
        With MotorTable(i_name)
            .Name = MotrStr(i_name)
            .MType = MotorType.Iron
            ' 1177.6 = 2 × CA2_115's 588.8, and AttractionForce 1792 = 2 × 896.
            .PeakForce = 1177.6
            .ContForce = 457.9
            .MotorL = 177.0
            .MotorWight = 2.8
            .MagneticWight = 6.7
            .PolePitch = 20.0
            .AttractionForce = 1792.0
            .ThermalResistant = 0.3 '= 34.7/101.5
            ReDim .Wind(WidingStr.Count - 1)
            Dim j_wind = WidingType.P
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 6.7
                .PeakCur = 19.0
                .BEMF = 86.3
                ' 5.65 is half of CA2_115's P resistance of 11.3.
                .Resistant = 5.65
                .Induct = 26.16
                .PeakCurrentInLinearRange = 13.2
            End With
            j_wind = WidingType.D
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 13.3
                .PeakCur = 38.0
                .BEMF = 43.1
                .Resistant = 1.41
                .Induct = 4.37
                .PeakCurrentInLinearRange = 26.4
            End With
        End With
    End Sub
    ''' <summary>
    ''' Fills only P and D. PeakForce 1766.4 = 3 × 588.8, and AttractionForce 2688 = 3 × 896.
    ''' </summary>
    Private Sub CA6_115()
        Dim i_name = MotorName.CA6_115
        With MotorTable(i_name)
            .Name = MotrStr(i_name)
            .MType = MotorType.Iron
            .PeakForce = 1766.4
            .ContForce = 686.9
            .MotorL = 257.0
            .MotorWight = 4.1
            .MagneticWight = 6.7
            .PolePitch = 20.0
            .AttractionForce = 2688.0
            .ThermalResistant = 0.2
            ReDim .Wind(WidingStr.Count - 1)
            Dim j_wind = WidingType.P
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 10.0
                .PeakCur = 28.5
                .BEMF = 86.3
                .Resistant = 3.8
                .Induct = 17.4
                .PeakCurrentInLinearRange = 16.5
            End With
            j_wind = WidingType.D
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 20.0
                .PeakCur = 57.0
                .BEMF = 43.1
                .Resistant = 0.9
                .Induct = 2.79
                .PeakCurrentInLinearRange = 39.6
            End With
        End With
    End Sub


    Private Sub CB60()
        ' Forwards to the three CB…_60 builders, which yield 3 + 3 + 2 = 8 rows.
        CB2_60() : CB4_60() : CB6_60()
    End Sub
    ''' <summary>
    ''' Windings S, P and D.
    ''' </summary>
    Private Sub CB2_60()
        Dim i_name = MotorName.CB2_60
        With MotorTable(i_name)
            .Name = MotrStr(i_name)
            .MType = MotorType.Iron
            ' 563.0 / 198.2 ≈ 2.84.
            .PeakForce = 563.0
            .ContForce = 198.2
            .MotorL = 130.0
            .MotorWight = 1.6
            .MagneticWight = 3.0
            .PolePitch = 30.0
            .AttractionForce = 630.0
            .ThermalResistant = 1.0
            ReDim .Wind(WidingStr.Count - 1)
            Dim j_wind = WidingType.S
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 2.1
                ' 6.7 / 2.1 ≈ 3.19, higher than the CA entries' factor of about 2.8.
                .PeakCur = 6.7
                .BEMF = 104.0
                .Resistant = 19.2
                .Induct = 200.0
                .PeakCurrentInLinearRange = 3.0
            End With
            j_wind = WidingType.P
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 4.2
                .PeakCur = 13.4
                .BEMF = 52.0
                .Resistant = 4.8
                .Induct = 50.0
                .PeakCurrentInLinearRange = 6.0
            End With
            j_wind = WidingType.D
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 8.4
                .PeakCur = 26.8
                .BEMF = 26.0
                .Resistant = 1.2
                .Induct = 10.32
                .PeakCurrentInLinearRange = 12.0
            End With
        End With
    End Sub
    ''' <summary>
    ''' Windings SP, P and D.
    ''' </summary>
    Private Sub CB4_60()
        Dim i_name = MotorName.CB4_60
        With MotorTable(i_name)
            .Name = MotrStr(i_name)
            .MType = MotorType.Iron
            .PeakForce = 1117.4
            .ContForce = 396.5
            .MotorL = 250.0
            .MotorWight = 3.1
            .MagneticWight = 3.0
            .PolePitch = 30.0
            ' 1260 = 2 × CB2_60's 630.
            .AttractionForce = 1260.0
            .ThermalResistant = 0.5
            ReDim .Wind(WidingStr.Count - 1)
            Dim j_wind = WidingType.SP
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 4.2
                ' 13.3 / 4.2 ≈ 3.17.
                .PeakCur = 13.3
                .BEMF = 104.0
                .Resistant = 9.6
                .Induct = 100.0
                .PeakCurrentInLinearRange = 6.0
            End With
            j_wind = WidingType.P
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 8.4
                .PeakCur = 26.6
                .BEMF = 52.0
                .Resistant = 2.4
                .Induct = 25.0
                .PeakCurrentInLinearRange = 12.0
            End With
            j_wind = WidingType.D
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 16.8
                .PeakCur = 53.2
                .BEMF = 26.0
                .Resistant = 0.6
                .Induct = 5.16
                .PeakCurrentInLinearRange = 24.0
            End With
        End With
    End Sub
    ''' <summary>
    ''' Only P and D are filled.
    ''' </summary>
    Private Sub CB6_60()
        Dim i_name = MotorName.CB6_60
        With MotorTable(i_name)
            .Name = MotrStr(i_name)
            .MType = MotorType.Iron
            .PeakForce = 1680.3
            .ContForce = 594.7
            .MotorL = 370.0
            .MotorWight = 4.6
            .MagneticWight = 3.0
            .PolePitch = 30.0
            ' 1890 = 3 × 630.
            .AttractionForce = 1890.0
            .ThermalResistant = 0.3
            ReDim .Wind(WidingStr.Count - 1)
            Dim j_wind = WidingType.P
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 12.6
                .PeakCur = 40.0
                .BEMF = 52.0
                .Resistant = 1.6
                .Induct = 16.7
                .PeakCurrentInLinearRange = 18.0
            End With
            j_wind = WidingType.D
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 25.2
                ' 80 / 25.2 ≈ 3.17.
                .PeakCur = 80.0
                .BEMF = 26.0
                .Resistant = 0.4
                .Induct = 3.44
                .PeakCurrentInLinearRange = 36.0
            End With
        End With
    End Sub

    ''' <summary>
    ''' Every motor in this group fills only the P and D windings.
    ''' </summary>
    Private Sub CB80()
        ' Forwards to CB2_80, CB4_80 and CB6_80, two rows each, 6 in all.
        CB2_80() : CB4_80() : CB6_80()
    End Sub
    ''' <summary>
    ''' 848.7 / 301.3 ≈ 2.82; only P and D are filled.
    ''' </summary>
    Private Sub CB2_80()
        Dim i_name = MotorName.CB2_80
        With MotorTable(i_name)
            .Name = MotrStr(i_name)
            .MType = MotorType.Iron
            .PeakForce = 848.7
            .ContForce = 301.3
            .MotorL = 130.0
            .MotorWight = 2.4
            .MagneticWight = 4.6
            .PolePitch = 30.0
            .AttractionForce = 958.0
            .ThermalResistant = 0.7
            ReDim .Wind(WidingStr.Count - 1)
            Dim j_wind = WidingType.P
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 4.2
                .PeakCur = 13.3
                .BEMF = 79.0
                .Resistant = 6.6
                .Induct = 68.75
                .PeakCurrentInLinearRange = 6.0
            End With
            j_wind = WidingType.D
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 8.4
                .PeakCur = 26.6
                .BEMF = 39.5
                .Resistant = 1.7
                .Induct = 14.28
                .PeakCurrentInLinearRange = 12.0
            End With
        End With
    End Sub
    ''' <summary>
    ''' PeakForce 1697.4 = 2 × 848.7, and AttractionForce 1915 is close to 2 × 958 = 1916.
    ''' </summary>
    Private Sub CB4_80()
        Dim i_name = MotorName.CB4_80
        With MotorTable(i_name)
            .Name = MotrStr(i_name)
            .MType = MotorType.Iron
            .PeakForce = 1697.4
            .ContForce = 602.6
            .MotorL = 250.0
            .MotorWight = 4.7
            .MagneticWight = 4.6
            .PolePitch = 30.0
            .AttractionForce = 1915.0
            .ThermalResistant = 0.3
            ReDim .Wind(WidingStr.Count - 1)
            Dim j_wind = WidingType.P
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 8.4
                .PeakCur = 26.6
                .BEMF = 79.0
                .Resistant = 3.3
                .Induct = 34.38
                .PeakCurrentInLinearRange = 12.0
            End With
            j_wind = WidingType.D
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 16.8
                .PeakCur = 53.3
                .BEMF = 39.5
                .Resistant = 0.8
                .Induct = 6.72
                .PeakCurrentInLinearRange = 24.0
            End With
        End With
    End Sub
    ''' <summary>
    ''' AttractionForce 2873 is close to 3 × 958 = 2874. MotorL 370 matches CB6_60 and CB6_120.
    ''' </summary>
    Private Sub CB6_80()
        Dim i_name = MotorName.CB6_80
        With MotorTable(i_name)
            .Name = MotrStr(i_name)
            .MType = MotorType.Iron
            .PeakForce = 2552.5
            .ContForce = 904.0
            .MotorL = 370.0
            .MotorWight = 6.9
            .MagneticWight = 4.6
            .PolePitch = 30.0
            .AttractionForce = 2873.0
            .ThermalResistant = 0.2
            ReDim .Wind(WidingStr.Count - 1)
            Dim j_wind = WidingType.P
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 12.6
                .PeakCur = 40.0
                .BEMF = 79.0
                .Resistant = 2.2
                .Induct = 22.92
                .PeakCurrentInLinearRange = 18.0
            End With
            j_wind = WidingType.D
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 25.2
                .PeakCur = 80.0
                .BEMF = 39.5
                .Resistant = 0.6
                .Induct = 5.04
                .PeakCurrentInLinearRange = 36.0
            End With
        End With
    End Sub

    ''' <summary>
    ''' Every motor in this group fills only the P and D windings.
    ''' </summary>
    Private Sub CB120()
        ' Forwards to CB2_120, CB4_120 and CB6_120, two rows each, 6 in all.
        CB2_120() : CB4_120() : CB6_120()
    End Sub
    ''' <summary>
    ''' 1376.2 / 482.1 ≈ 2.85.
    ''' </summary>
    Private Sub CB2_120()
        Dim i_name = MotorName.CB2_120
        With MotorTable(i_name)
            .Name = MotrStr(i_name)
            .MType = MotorType.Iron
            .PeakForce = 1376.2
            .ContForce = 482.1
            .MotorL = 130.0
            .MotorWight = 4.0
            .MagneticWight = 7.7
            .PolePitch = 30.0
            .AttractionForce = 1613.0
            .ThermalResistant = 0.5
            ReDim .Wind(WidingStr.Count - 1)
            Dim j_wind = WidingType.P
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 4.0
                .PeakCur = 12.8
                .BEMF = 133.1
                .Resistant = 9.9
                .Induct = 103.13
                .PeakCurrentInLinearRange = 6.0
            End With
            j_wind = WidingType.D
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 8.0
                .PeakCur = 25.2
                .BEMF = 66.6
                .Resistant = 2.5
                .Induct = 22.0
                .PeakCurrentInLinearRange = 12.0
            End With
        End With
    End Sub
    ''' <summary>
    ''' AttractionForce 3226 = 2 × CB2_120's 1613.
    ''' </summary>
    Private Sub CB4_120()
        Dim i_name = MotorName.CB4_120
        With MotorTable(i_name)
            .Name = MotrStr(i_name)
            .MType = MotorType.Iron
            .PeakForce = 2709.3
            .ContForce = 964.2
            .MotorL = 250.0
            .MotorWight = 7.8
            .MagneticWight = 7.7
            .PolePitch = 30.0
            .AttractionForce = 3226.0
            .ThermalResistant = 0.2
            ReDim .Wind(WidingStr.Count - 1)
            Dim j_wind = WidingType.P
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 8.0
                .PeakCur = 25.2
                .BEMF = 133.1
                .Resistant = 4.95
                .Induct = 51.56
                .PeakCurrentInLinearRange = 12.0
            End With
            j_wind = WidingType.D
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 16.0
                .PeakCur = 50.4
                .BEMF = 66.6
                .Resistant = 1.24
                .Induct = 10.91
                .PeakCurrentInLinearRange = 24.0
            End With
        End With
    End Sub
    ''' <summary>
    ''' AttractionForce 4839 = 3 × 1613; D PeakCur 76.2 is twice P's 38.1.
    ''' </summary>
    Private Sub CB6_120()
        Dim i_name = MotorName.CB6_120
        With MotorTable(i_name)
            .Name = MotrStr(i_name)
            .MType = MotorType.Iron
            .PeakForce = 4096.2
            .ContForce = 1446.4
            .MotorL = 370.0
            .MotorWight = 11.5
            .MagneticWight = 7.7
            .PolePitch = 30.0
            .AttractionForce = 4839.0
            .ThermalResistant = 0.1
            ReDim .Wind(WidingStr.Count - 1)
            Dim j_wind = WidingType.P
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 12.0
                .PeakCur = 38.1
                .BEMF = 133.1
                .Resistant = 3.3
                .Induct = 34.4
                .PeakCurrentInLinearRange = 18.0
            End With
            j_wind = WidingType.D
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 23.9
                .PeakCur = 76.2
                .BEMF = 66.6
                .Resistant = 0.8
                .Induct = 7.04
                .PeakCurrentInLinearRange = 36.0
            End With
        End With
    End Sub

    ''' <summary>
    ''' Every motor in this group fills only the P and D windings.
    ''' </summary>
    Private Sub CC64()
        ' Forwards to CC2_64, CC4_64 and CC6_64, two rows each, 6 in all.
        CC2_64() : CC4_64() : CC6_64()
    End Sub
    ''' <summary>
    ''' Every CC builder sets PolePitch 38. Here 592.0 / 258.5 ≈ 2.29.
    ''' </summary>
    Private Sub CC2_64()
        Dim i_name = MotorName.CC2_64
        With MotorTable(i_name)
            .Name = MotrStr(i_name)
            .MType = MotorType.Iron
            .PeakForce = 592.0
            .ContForce = 258.5
            .MotorL = 162.0
            .MotorWight = 2.3
            .MagneticWight = 3.6
            .PolePitch = 38.0
            .AttractionForce = 590.0
            .ThermalResistant = 0.8
            ReDim .Wind(WidingStr.Count - 1)
            Dim j_wind = WidingType.P
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 3.6
                ' 15.0 / 3.6 ≈ 4.17. PeakCurrentInLinearRange 4.0 sits just above ConCur, a
                ' narrower gap than in the CA and CB entries.
                .PeakCur = 15.0
                .BEMF = 87.5
                .Resistant = 7.8
                .Induct = 119.2
                .PeakCurrentInLinearRange = 4.0
            End With
            j_wind = WidingType.D
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 7.2
                .PeakCur = 30.0
                .BEMF = 43.8
                .Resistant = 2.0
                .Induct = 24.0
                .PeakCurrentInLinearRange = 8.0
            End With
        End With
    End Sub
    ''' <summary>
    ''' AttractionForce 1180 = 2 × CC2_64's 590.
    ''' </summary>
    Private Sub CC4_64()
        Dim i_name = MotorName.CC4_64
        With MotorTable(i_name)
            .Name = MotrStr(i_name)
            .MType = MotorType.Iron
            .PeakForce = 1185.0
            .ContForce = 517.0
            .MotorL = 314.0
            .MotorWight = 4.5
            .MagneticWight = 3.6
            .PolePitch = 38.0
            .AttractionForce = 1180.0
            .ThermalResistant = 0.4
            ReDim .Wind(WidingStr.Count - 1)
            Dim j_wind = WidingType.P
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 7.2
                .PeakCur = 30.0
                .BEMF = 87.5
                .Resistant = 3.9
                .Induct = 59.6
                .PeakCurrentInLinearRange = 8.0
            End With
            j_wind = WidingType.D
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 14.4
                .PeakCur = 60.0
                .BEMF = 43.8
                .Resistant = 1.0
                .Induct = 12.0
                .PeakCurrentInLinearRange = 16.0
            End With
        End With
    End Sub
    ''' <summary>
    ''' AttractionForce 1770 = 3 × 590; the D values 21.6, 90 and 24 are twice P's.
    ''' </summary>
    Private Sub CC6_64()
        Dim i_name = MotorName.CC6_64
        With MotorTable(i_name)
            .Name = MotrStr(i_name)
            .MType = MotorType.Iron
            .PeakForce = 1777.0
            .ContForce = 775.4
            .MotorL = 466.0
            .MotorWight = 6.6
            .MagneticWight = 3.6
            .PolePitch = 38.0
            .AttractionForce = 1770.0
            .ThermalResistant = 0.2
            ReDim .Wind(WidingStr.Count - 1)
            Dim j_wind = WidingType.P
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 10.8
                .PeakCur = 45.0
                .BEMF = 87.5
                .Resistant = 2.6
                .Induct = 39.7
                .PeakCurrentInLinearRange = 12.0
            End With
            j_wind = WidingType.D
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 21.6
                .PeakCur = 90.0
                .BEMF = 43.8
                .Resistant = 0.7
                .Induct = 8.4
                .PeakCurrentInLinearRange = 24.0
            End With
        End With
    End Sub

    ''' <summary>
    ''' Every motor in this group fills only the P and D windings.
    ''' </summary>
    Private Sub CC84()
        ' Forwards to CC2_84, CC4_84 and CC6_84, two rows each, 6 in all.
        CC2_84() : CC4_84() : CC6_84()
    End Sub
    ''' <summary>
    ''' Same currents as CC2_64, 3.6/15 and 7.2/30, with P BEMF raised from 87.5 to 133.0.
    ''' </summary>
    Private Sub CC2_84()
        Dim i_name = MotorName.CC2_84
        With MotorTable(i_name)
            .Name = MotrStr(i_name)
            .MType = MotorType.Iron
            .PeakForce = 900.9
            .ContForce = 392.9
            .MotorL = 162.0
            .MotorWight = 3.5
            .MagneticWight = 5.5
            .PolePitch = 38.0
            .AttractionForce = 897.0
            .ThermalResistant = 0.6
            ReDim .Wind(WidingStr.Count - 1)
            Dim j_wind = WidingType.P
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 3.6
                .PeakCur = 15.0
                .BEMF = 133.0
                .Resistant = 10.2
                .Induct = 155.9
                .PeakCurrentInLinearRange = 4.0
            End With
            j_wind = WidingType.D
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 7.2
                .PeakCur = 30.0
                .BEMF = 66.5
                .Resistant = 2.6
                .Induct = 31.2
                .PeakCurrentInLinearRange = 8.0
            End With
        End With
    End Sub
    ''' <summary>
    ''' 1800.0 / 785.8 ≈ 2.29; AttractionForce 1794 = 2 × 897.
    ''' </summary>
    Private Sub CC4_84()
        Dim i_name = MotorName.CC4_84
        With MotorTable(i_name)
            .Name = MotrStr(i_name)
            .MType = MotorType.Iron
            .PeakForce = 1800.0
            .ContForce = 785.8
            .MotorL = 314.0
            .MotorWight = 6.8
            .MagneticWight = 5.5
            .PolePitch = 38.0
            .AttractionForce = 1794.0
            .ThermalResistant = 0.3
            ReDim .Wind(WidingStr.Count - 1)
            Dim j_wind = WidingType.P
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 7.2
                .PeakCur = 30.0
                .BEMF = 133.0
                .Resistant = 5.1
                .Induct = 77.9
                .PeakCurrentInLinearRange = 8.0
            End With
            j_wind = WidingType.D
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 14.4
                .PeakCur = 60.0
                .BEMF = 66.5
                .Resistant = 1.3
                .Induct = 15.6
                .PeakCurrentInLinearRange = 16.0
            End With
        End With
    End Sub
    ''' <summary>
    ''' AttractionForce 2690 is close to 3 × 897 = 2691.
    ''' </summary>
    Private Sub CC6_84()
        Dim i_name = MotorName.CC6_84
        With MotorTable(i_name)
            .Name = MotrStr(i_name)
            .MType = MotorType.Iron
            .PeakForce = 2700.0
            .ContForce = 1178.7
            .MotorL = 466.0
            .MotorWight = 10.1
            .MagneticWight = 5.5
            .PolePitch = 38.0
            .AttractionForce = 2690.0
            .ThermalResistant = 0.2
            ReDim .Wind(WidingStr.Count - 1)
            Dim j_wind = WidingType.P
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 10.8
                .PeakCur = 45.0
                .BEMF = 133.0
                .Resistant = 3.4
                .Induct = 52.0
                .PeakCurrentInLinearRange = 12.0
            End With
            j_wind = WidingType.D
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 20.5
                .PeakCur = 90.0
                .BEMF = 66.5
                .Resistant = 0.9
                .Induct = 10.8
                .PeakCurrentInLinearRange = 24.0
            End With
        End With
    End Sub

    ''' <summary>
    ''' Every motor in this group fills only the P and D windings.
    ''' </summary>
    Private Sub CC124()
        ' Forwards to CC2_124, CC4_124 and CC6_124, two rows each, 6 in all.
        CC2_124() : CC4_124() : CC6_124()
    End Sub
    ''' <summary>
    ''' 1446.0 / 628.6 ≈ 2.30.
    ''' </summary>
    Private Sub CC2_124()
        Dim i_name = MotorName.CC2_124
        With MotorTable(i_name)
            .Name = MotrStr(i_name)
            .MType = MotorType.Iron
            .PeakForce = 1446.0
            .ContForce = 628.6
            .MotorL = 162.0
            .MotorWight = 5.9
            .MagneticWight = 9.2
            .PolePitch = 38.0
            .AttractionForce = 1510.0
            .ThermalResistant = 0.4
            ReDim .Wind(WidingStr.Count - 1)
            Dim j_wind = WidingType.P
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 3.4
                ' 14.3 / 3.4 ≈ 4.21.
                .PeakCur = 14.3
                .BEMF = 224.0
                .Resistant = 15.0
                .Induct = 229.2
                .PeakCurrentInLinearRange = 4.0
            End With
            j_wind = WidingType.D
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 6.8
                .PeakCur = 28.5
                .BEMF = 112.0
                .Resistant = 3.8
                .Induct = 46.36
                .PeakCurrentInLinearRange = 8.0
            End With
        End With
    End Sub
    ''' <summary>
    ''' AttractionForce 3021 is close to 2 × CC2_124's 1510 = 3020.
    ''' </summary>
    Private Sub CC4_124()
        Dim i_name = MotorName.CC4_124
        With MotorTable(i_name)
            .Name = MotrStr(i_name)
            .MType = MotorType.Iron
            .PeakForce = 2881.0
            .ContForce = 1257.2
            .MotorL = 314.0
            .MotorWight = 11.4
            .MagneticWight = 9.2
            .PolePitch = 38.0
            .AttractionForce = 3021.0
            .ThermalResistant = 0.2
            ReDim .Wind(WidingStr.Count - 1)
            Dim j_wind = WidingType.P
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 6.8
                .PeakCur = 28.5
                .BEMF = 224.0
                .Resistant = 7.5
                .Induct = 114.6
                .PeakCurrentInLinearRange = 8.0
            End With
            j_wind = WidingType.D
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 13.7
                .PeakCur = 57.0
                .BEMF = 112.0
                .Resistant = 1.9
                .Induct = 23.18
                .PeakCurrentInLinearRange = 16.0
            End With
        End With
    End Sub
    ''' <summary>
    ''' AttractionForce 4531 is close to 3 × 1510 = 4530.
    ''' </summary>
    Private Sub CC6_124()
        Dim i_name = MotorName.CC6_124
        With MotorTable(i_name)
            .Name = MotrStr(i_name)
            .MType = MotorType.Iron
            .PeakForce = 4327.0
            .ContForce = 1885.9
            .MotorL = 466.0
            .MotorWight = 16.9
            .MagneticWight = 9.2
            .PolePitch = 38.0
            .AttractionForce = 4531.0
            .ThermalResistant = 0.1
            ReDim .Wind(WidingStr.Count - 1)
            Dim j_wind = WidingType.P
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 10.3
                .PeakCur = 42.8
                .BEMF = 224.0
                .Resistant = 5.0
                .Induct = 76.4
                .PeakCurrentInLinearRange = 12.0
            End With
            j_wind = WidingType.D
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 20.5
                .PeakCur = 85.5
                .BEMF = 112.0
                .Resistant = 1.3
                .Induct = 15.86
                .PeakCurrentInLinearRange = 24.0
            End With
        End With
    End Sub

    ''' <summary>
    ''' The methods here fill the DR105_* slots of MotorName, and each sets MType to DR.
    ''' </summary>
    Private Sub DD105()
        ' Six builders, each filling S and F, give 12 rows.
        DD105_8() : DD105_16() : DD105_24() : DD105_32() : DD105_48() : DD105_80()
    End Sub
    ''' <summary>
    ''' S and F windings; F leaves PeakCurrentInLinearRange at 0.
    ''' </summary>
    Private Sub DD105_8()
        ' MotorL 8 matches the number in the member name; the same holds for every DR builder,
        ' from 8 up to 80 here and 70 in DR140.
        Dim i_name = MotorName.DR105_8
        With MotorTable(i_name)
            .Name = MotrStr(i_name)
            .MType = MotorType.DR
            ' 3.1 / 2.2 ≈ 1.41, far below the ratio of 4 used for the Ironless entries.
            .PeakForce = 3.1
            .ContForce = 2.2
            .MotorL = 8
            ' 10 ^ -5 is evaluated as Double, so 5.8 × 10^-5 = 0.000058 is narrowed to Single on
            ' assignment.
            .MotorWight = 5.8 * 10 ^ -5
            .MagneticWight = 0.57
            .PolePitch = 20.0
            .ThermalResistant = 1.19
            ReDim .Wind(WidingStr.Count - 1)
            Dim j_wind = WidingType.S
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 5.1
                ' 8.1 / 5.1 ≈ 1.59.
                .PeakCur = 8.1
                .BEMF = 52.3
                .Resistant = 2.8
                .Induct = 16.5
                .PeakCurrentInLinearRange = 5.5
            End With
            j_wind = WidingType.F
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 1.7
                .PeakCur = 2.7
                ' 157 ≈ 3 × S's 52.3 = 156.9, while ConCur 1.7 is one third of S's 5.1.
                .BEMF = 157
                .Resistant = 24.8
                .Induct = 132.5
            End With
        End With
    End Sub
    ''' <summary>
    ''' The F winding leaves PeakCurrentInLinearRange at 0.
    ''' </summary>
    Private Sub DD105_16()
        Dim i_name = MotorName.DR105_16
        With MotorTable(i_name)
            .Name = MotrStr(i_name)
            .MType = MotorType.DR
            .PeakForce = 7.0
            .ContForce = 4.6
            .MotorL = 16
            ' 1.2 × 10^-4 = 0.00012, narrowed to Single like the other DR MotorWight values.
            .MotorWight = 1.2 * 10 ^ -4
            .MagneticWight = 1.04
            .PolePitch = 20.0
            .ThermalResistant = 0.83
            ReDim .Wind(WidingStr.Count - 1)
            Dim j_wind = WidingType.S
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 5.1
                .PeakCur = 8.0
                .BEMF = 103.6
                .Resistant = 3.7
                .Induct = 29.2
                .PeakCurrentInLinearRange = 5.5
            End With
            j_wind = WidingType.F
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 1.7
                .PeakCur = 2.7
                .BEMF = 313
                .Resistant = 32.2
                .Induct = 229.3
            End With
        End With
    End Sub
    ''' <summary>
    ''' Unlike DR105_8, DR105_16 and DR105_80, the F winding here sets PeakCurrentInLinearRange, to
    ''' 1.9.
    ''' </summary>
    Private Sub DD105_24()
        Dim i_name = MotorName.DR105_24
        With MotorTable(i_name)
            .Name = MotrStr(i_name)
            .MType = MotorType.DR
            ' 10.5 / 6.9 ≈ 1.52.
            .PeakForce = 10.5
            .ContForce = 6.9
            .MotorL = 24
            .MotorWight = 1.7 * 10 ^ -4
            .MagneticWight = 1.61
            .PolePitch = 20.0
            .ThermalResistant = 0.67
            ReDim .Wind(WidingStr.Count - 1)
            Dim j_wind = WidingType.S
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 5.1
                .PeakCur = 8.1
                .BEMF = 156
                .Resistant = 4.6
                .Induct = 41.9
                .PeakCurrentInLinearRange = 5.5
            End With
            j_wind = WidingType.F
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 1.7
                .PeakCur = 2.7
                ' 470 ≈ 3 × S's 156 = 468.
                .BEMF = 470
                .Resistant = 39.6
                .Induct = 326.1
                .PeakCurrentInLinearRange = 1.9
            End With


        End With
    End Sub
    ''' <summary>
    ''' S and F both set PeakCurrentInLinearRange here. MotorWight is 2.3 × 10^-4 = 0.00023.
    ''' </summary>
    Private Sub DD105_32()
        Dim i_name = MotorName.DR105_32
        With MotorTable(i_name)
            .Name = MotrStr(i_name)
            .MType = MotorType.DR
            .PeakForce = 13.9
            .ContForce = 9.0
            .MotorL = 32
            .MotorWight = 2.3 * 10 ^ -4
            .MagneticWight = 2.18
            .PolePitch = 20.0
            .ThermalResistant = 0.59
            ReDim .Wind(WidingStr.Count - 1)
            Dim j_wind = WidingType.S
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 5.1
                .PeakCur = 8.0
                .BEMF = 208
                .Resistant = 5.5
                .Induct = 54.6
                .PeakCurrentInLinearRange = 5.5
            End With
            j_wind = WidingType.F
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 1.6
                .PeakCur = 2.6
                ' 627 ≈ 3 × S's 208 = 624.
                .BEMF = 627
                .Resistant = 47.0
                .Induct = 422.9
                .PeakCurrentInLinearRange = 1.9
            End With
        End With
    End Sub
    ''' <summary>
    ''' MotorWight is 3.5 × 10^-4 = 0.00035. F BEMF 940 ≈ 3 × S's 312 = 936.
    ''' </summary>
    Private Sub DD105_48()
        Dim i_name = MotorName.DR105_48
        With MotorTable(i_name)
            .Name = MotrStr(i_name)
            .MType = MotorType.DR
            .PeakForce = 20.8
            .ContForce = 13.6
            .MotorL = 48
            .MotorWight = 3.5 * 10 ^ -4
            .MagneticWight = 3.32
            .PolePitch = 20.0
            .ThermalResistant = 0.44
            ReDim .Wind(WidingStr.Count - 1)
            Dim j_wind = WidingType.S
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 5.0
                .PeakCur = 8.0
                .BEMF = 312
                .Resistant = 7.3
                .Induct = 80
                .PeakCurrentInLinearRange = 5.4
            End With
            j_wind = WidingType.F
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 1.6
                .PeakCur = 2.6
                .BEMF = 940
                .Resistant = 61.8
                .Induct = 616.5
                .PeakCurrentInLinearRange = 1.8
            End With
        End With
    End Sub
    ''' <summary>
    ''' The F winding leaves PeakCurrentInLinearRange at 0.
    ''' </summary>
    Private Sub DD105_80()
        Dim i_name = MotorName.DR105_80
        With MotorTable(i_name)
            .Name = MotrStr(i_name)
            .MType = MotorType.DR
            .PeakForce = 34.3
            .ContForce = 22.2
            .MotorL = 80
            ' 5.8 × 10^-4 = 0.00058, ten times DR105_8's 0.000058.
            .MotorWight = 5.8 * 10 ^ -4
            .MagneticWight = 5.6
            .PolePitch = 20.0
            .ThermalResistant = 0.31
            ReDim .Wind(WidingStr.Count - 1)
            Dim j_wind = WidingType.S
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 4.9
                .PeakCur = 7.9
                .BEMF = 520
                .Resistant = 10.9
                .Induct = 130.8
                .PeakCurrentInLinearRange = 5.4
            End With
            j_wind = WidingType.F
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 1.5
                .PeakCur = 2.5
                .BEMF = 1567
                .Resistant = 91.4
                .Induct = 1003.7
            End With
        End With
    End Sub

    Private Sub DR140()
        ' Forwards to the six DR140 builders, two windings each, 12 rows.
        DR140_8() : DR140_16() : DR140_24() : DR140_30() : DR140_50() : DR140_70()
    End Sub
    ''' <summary>
    ''' Here F has ConCur 30 and BEMF 20.9, against S's 6.1 and 102, the reverse of the DR105
    ''' pairing. MotorWight is 3.99 × 10^-4 = 0.000399.
    ''' </summary>
    Private Sub DR140_8()
        Dim i_name = MotorName.DR140_8
        With MotorTable(i_name)
            .Name = MotrStr(i_name)
            .MType = MotorType.DR
            .PeakForce = 11.4
            .ContForce = 5.0
            .MotorL = 8
            .MotorWight = 3.99 * 10 ^ -4
            .MagneticWight = 0.82
            .PolePitch = 20.0
            .ThermalResistant = 0.94
            ReDim .Wind(WidingStr.Count - 1)
            Dim j_wind = WidingType.S
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 6.1
                ' 25.3 / 6.1 ≈ 4.15.
                .PeakCur = 25.3
                .BEMF = 102.0
                .Resistant = 2.43
                .Induct = 10.75
                .PeakCurrentInLinearRange = 6.1
            End With
            j_wind = WidingType.F
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 30.0
                ' 126.0 / 30.0 = 4.2.
                .PeakCur = 126.0
                .BEMF = 20.9
                .Resistant = 0.1
                .Induct = 0.43
                ' In every DR140 builder PeakCurrentInLinearRange equals ConCur for both windings,
                ' here 30.0 and 30.0.
                .PeakCurrentInLinearRange = 30.0
            End With
        End With
    End Sub
    ''' <summary>
    ''' MotorWight is 7.55 × 10^-4 = 0.000755. BEMF 202 and 40.8 are about twice DR140_8's 102 and
    ''' 20.9.
    ''' </summary>
    Private Sub DR140_16()
        Dim i_name = MotorName.DR140_16
        With MotorTable(i_name)
            .Name = MotrStr(i_name)
            .MType = MotorType.DR
            .PeakForce = 22.4
            .ContForce = 9.8
            .MotorL = 16
            .MotorWight = 7.55 * 10 ^ -4
            .MagneticWight = 1.61
            .PolePitch = 20.0
            .ThermalResistant = 0.75
            ReDim .Wind(WidingStr.Count - 1)
            Dim j_wind = WidingType.S
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 6.1
                .PeakCur = 25.3
                .BEMF = 202.0
                .Resistant = 3.05
                .Induct = 21.5
                .PeakCurrentInLinearRange = 6.1
            End With
            j_wind = WidingType.F
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 30.0
                .PeakCur = 126.0
                .BEMF = 40.8
                .Resistant = 0.12
                .Induct = 0.86
                .PeakCurrentInLinearRange = 30.0
            End With
        End With
    End Sub
    Private Sub DR140_24()
        Dim i_name = MotorName.DR140_24
        With MotorTable(i_name)
            .Name = MotrStr(i_name)
            .MType = MotorType.DR
            ' 33.4 / 14.6 ≈ 2.29.
            .PeakForce = 33.4
            .ContForce = 14.6
            .MotorL = 24
            ' 1.11 × 10^-3 = 0.00111.
            .MotorWight = 1.11 * 10 ^ -3
            .MagneticWight = 2.36
            .PolePitch = 20.0
            .ThermalResistant = 0.62
            ReDim .Wind(WidingStr.Count - 1)
            Dim j_wind = WidingType.S
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 6.1
                .PeakCur = 25.3
                .BEMF = 301.0
                .Resistant = 3.66
                .Induct = 32.2
                .PeakCurrentInLinearRange = 6.1
            End With
            j_wind = WidingType.F
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 30.0
                .PeakCur = 126.0
                .BEMF = 60.7
                .Resistant = 0.15
                .Induct = 1.29
                .PeakCurrentInLinearRange = 30.0
            End With
        End With
    End Sub
    ''' <summary>
    ''' MotorWight is 1.38 × 10^-3 = 0.00138. S drops to ConCur 6.0 and PeakCur 25.2, from the 6.1
    ''' and 25.3 of the smaller sizes.
    ''' </summary>
    Private Sub DR140_30()
        Dim i_name = MotorName.DR140_30
        With MotorTable(i_name)
            .Name = MotrStr(i_name)
            .MType = MotorType.DR
            .PeakForce = 41.6
            .ContForce = 18.0
            .MotorL = 30
            .MotorWight = 1.38 * 10 ^ -3
            .MagneticWight = 2.98
            .PolePitch = 20.0
            .ThermalResistant = 0.57
            ReDim .Wind(WidingStr.Count - 1)
            Dim j_wind = WidingType.S
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 6.0
                .PeakCur = 25.2
                .BEMF = 376.0
                .Resistant = 4.12
                .Induct = 40.4
                .PeakCurrentInLinearRange = 6.0
            End With
            j_wind = WidingType.F
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 30.0
                .PeakCur = 126.0
                .BEMF = 75.3
                .Resistant = 0.16
                .Induct = 1.62
                .PeakCurrentInLinearRange = 30.0
            End With
        End With
    End Sub
    ''' <summary>
    ''' MotorWight is 2.27 × 10^-3 = 0.00227. S BEMF 667 is about five times F's 133, since 667 /
    ''' 133 ≈ 5.02.
    ''' </summary>
    Private Sub DR140_50()
        Dim i_name = MotorName.DR140_50
        With MotorTable(i_name)
            .Name = MotrStr(i_name)
            .MType = MotorType.DR
            .PeakForce = 73.5
            .ContForce = 31.8
            .MotorL = 50
            .MotorWight = 2.27 * 10 ^ -3
            .MagneticWight = 4.94
            .PolePitch = 20.0
            .ThermalResistant = 0.42
            ReDim .Wind(WidingStr.Count - 1)
            Dim j_wind = WidingType.S
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 6.0
                .PeakCur = 25.2
                .BEMF = 667.0
                .Resistant = 5.65
                .Induct = 67.5
                .PeakCurrentInLinearRange = 6.0
            End With
            j_wind = WidingType.F
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 30.0
                .PeakCur = 126.0
                .BEMF = 133.0
                .Resistant = 0.23
                .Induct = 2.7
                .PeakCurrentInLinearRange = 30.0
            End With
        End With
    End Sub
    ''' <summary>
    ''' MotorWight is 3.2 × 10^-3 = 0.0032. 875 / 174 ≈ 5.03, the same five-to-one split between S
    ''' and F BEMF.
    ''' </summary>
    Private Sub DR140_70()
        Dim i_name = MotorName.DR140_70
        With MotorTable(i_name)
            .Name = MotrStr(i_name)
            .MType = MotorType.DR
            .PeakForce = 95.7
            .ContForce = 41.1
            .MotorL = 70
            .MotorWight = 3.2 * 10 ^ -3
            .MagneticWight = 6.91
            .PolePitch = 20.0
            .ThermalResistant = 0.34
            ReDim .Wind(WidingStr.Count - 1)
            Dim j_wind = WidingType.S
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 5.9
                .PeakCur = 25.0
                .BEMF = 875
                .Resistant = 7.18
                .Induct = 93.5
                .PeakCurrentInLinearRange = 5.9
            End With
            j_wind = WidingType.F
            With .Wind(j_wind)
                .WType = WidingStr(j_wind)
                .ConCur = 29.8
                .PeakCur = 125.0
                .BEMF = 174
                .Resistant = 0.29
                .Induct = 3.74
                .PeakCurrentInLinearRange = 29.8
            End With
        End With

    End Sub

#Region "数据库存取"
    ''' <summary>
    ''' MD_initial calls this when Motor.DB exists. The binder set in GetStructureListFromBytes
    ''' decides which types the bytes may contain.
    ''' </summary>
    Private Function GetMD_FromFile(Path As String) As BindingList(Of MotorData2)
        'Get Data base from File
        Dim MD As New BindingList(Of MotorData2)
        ' Any I/O exception from the read, such as for a locked or unreadable file, propagates
        ' unchanged to the caller.
        Dim bytedata() As Byte = ReadByteFromFile(Path)
        MD = GetStructureListFromBytes(bytedata)
        Return (MD)
    End Function

    Private Function ReadByteFromFile(path As String) As Byte()
        ' Reads the whole file into memory in one call. A missing file raises
        ' FileNotFoundException, which MD_initial avoids by checking existence first.
        Return System.IO.File.ReadAllBytes(path)
    End Function

    ''' <summary>
    ''' Rebuilds the list through MotorDataBinder, so only the motor row types and their list types
    ''' can be created from the file.
    ''' </summary>
    Private Function GetStructureListFromBytes(bytesArray As Byte()) As BindingList(Of MotorData2)
        Dim structList As New BindingList(Of MotorData2)
        ' A MemoryStream built over an existing array reads from that array, and Using disposes
        ' the stream even when Deserialize throws.
        Using memStream As New MemoryStream(bytesArray)
            Dim binForm As New BinaryFormatter()
            ' The binder must be set before Deserialize is called; otherwise any serializable type
            ' named in the file would be created without passing these checks.
            binForm.Binder = New MotorDataBinder()
            ' An empty or cut-off file makes Deserialize throw. Nothing here catches it, so
            ' MD_initial fails rather than rebuilding the catalogue from the built-in values.
            structList = CType(binForm.Deserialize(memStream), BindingList(Of MotorData2))
        End Using
        Return structList
    End Function

    ''' <summary>
    ''' Writes to DataBase_Path; the overload below takes an explicit path.
    ''' </summary>
    Public Sub SaveMD_ToFile(MT As BindingList(Of MotorData2))
        ' Writes to the path fixed when this object was created, so a later change of working
        ' directory does not move the file.
        Dim bytedata() As Byte = GetBytesFromStructureList(MT)
        SaveByteToFile(DataBase_Path, bytedata)
    End Sub

    Public Sub SaveMD_ToFile(Path As String, MT As BindingList(Of MotorData2))
        ' Serialization finishes before the file is opened, so a failure there leaves any existing
        ' file as it was.
        Dim bytedata() As Byte = GetBytesFromStructureList(MT)
        SaveByteToFile(Path, bytedata)
    End Sub

    Private Function GetBytesFromStructureList(structList As BindingList(Of MotorData2)) As Byte()
        Using memStream As New MemoryStream()
            Dim binFormatter As New BinaryFormatter()
            ' The whole list is written as one object graph, so every save rewrites the entire
            ' file.
            binFormatter.Serialize(memStream, structList)
            ' The Return evaluates the buffer before Using disposes the stream, and the array
            ' stays usable after disposal.
            Return memStream.GetBuffer()
        End Using
    End Function

    Private Sub SaveByteToFile(path As String, arr() As Byte)
        ' WriteAllBytes creates the file or replaces an existing one outright.
        System.IO.File.WriteAllBytes(path, arr)
    End Sub

    ''' <summary>
    ''' 只允许数据库文件中出现电机数据表的类型
    ''' </summary>
    Private NotInheritable Class MotorDataBinder
        Inherits SerializationBinder

        ''' <summary>
        ''' Every type name BinaryFormatter reads from Motor.DB passes through here. Anything that
        ''' does not match one of the checks below throws SerializationException, and the whole load
        ''' fails. The assemblyName argument is never read, so a match rests on the full type name
        ''' alone.
        ''' </summary>
        Public Overrides Function BindToType(assemblyName As String, typeName As String) As Type
            ' FullName of a nested class includes the containing class joined with '+'. Renaming
            ' MotorData2 or MotorData, moving MotorData2 out of MotorData, or changing the
            ' namespace therefore makes every file written before fail to load.
            Dim rowName As String = GetType(MotorData2).FullName
            ' An exact, case-sensitive comparison of full names. A type with the same short name
            ' in another namespace does not match.
            If typeName = rowName Then Return GetType(MotorData2)
            ' Array types are named with a trailing "[]", so they need their own check apart from
            ' rowName.
            If typeName = GetType(MotorData2()).FullName Then Return GetType(MotorData2())
            ' In a generic type name the argument's full name is followed by a comma and its
            ' assembly. Requiring the comma right after rowName stops a type whose name merely
            ' begins with rowName from matching. Ordinal comparison keeps culture rules out of the
            ' prefix test.
            If typeName.StartsWith("System.ComponentModel.BindingList`1[[" & rowName & ",", StringComparison.Ordinal) Then
                ' The returned type is fixed in code, so the assembly text after the comma in
                ' typeName has no say in what gets created.
                Return GetType(BindingList(Of MotorData2))
            End If
            ' The root object is cast to BindingList in GetStructureListFromBytes. A List(Of
            ' MotorData2) is therefore accepted only as an object inside the stored graph, never
            ' as the root.
            If typeName.StartsWith("System.Collections.Generic.List`1[[" & rowName & ",", StringComparison.Ordinal) Then
                ' Applies the same prefix rule as the BindingList check, to the List generic type
                ' name.
                Return GetType(List(Of MotorData2))
            End If
            ' Throwing is what enforces the list. Returning Nothing would let BinaryFormatter fall
            ' back to loading the type named in the file by itself.
            Throw New SerializationException("Unexpected type in motor database: " & typeName)
        End Function
    End Class
#End Region

    ''' <summary>
    ''' 合并为二维表，以导入Excel
    ''' </summary>
    Private Function MD_ConvertTo_MD2(MT As MotorINF()) As BindingList(Of MotorData2)
        ' Flattens the table to one row per motor and set winding, copying the motor-level figures
        ' into each row. For example, PM2 with W1, W2 and W3 gives three rows that all carry
        ' PeakForce 37. Rows follow MotorName order and then WidingType order, not the call order
        ' in MD_initial. F_Constant_Ratio is not assigned here, so it stays 0 in every row.
        Dim MD2List As New BindingList(Of MotorData2)
        ' An empty input array makes the loop run zero times, and an empty list comes back.
        For i As Integer = 0 To MT.Length - 1
            ' MD is a copy of the structure element. That is enough because the loop only reads
            ' it.
            Dim MD As MotorINF = MT(i)
            ' Entries no builder touched have Wind = Nothing and yield no rows. That covers the
            ' _First and _Last names, and every entry after a file load.
            If Not IsNothing(MD.Wind) Then
                ' For builder-made entries Length is 9, one slot per WidingType, so j equals the
                ' WidingType value of the slot being read.
                For j As Integer = 0 To MD.Wind.Length - 1
                    Dim MDwd As MotorWiding = MD.Wind(j)
                    ' Wind always holds a slot for every WidingType, but only the slots a builder
                    ' set have WType assigned. An unset slot has WType Nothing and is skipped, so
                    ' assigning WType is what makes a winding appear as a row.
                    If Not MDwd.WType Is Nothing Then
                        ' A new object per winding, so rows share no state; editing one row in
                        ' MotorTable2 leaves the others as they were.
                        Dim MD2 As New MotorData2
                        With MD2
                            ' Stores the enum name as text, such as "Ironless", so saved rows do
                            ' not depend on MotorType's numeric values.
                            .MType = MD.MType.ToString
                            .Name = MD.Name
                            ' Motor-level fields copy across by matching names. A field added to
                            ' MotorINF reaches the file only if MotorData2 gets a property for it
                            ' and a line here sets it.
                            .ContForce = MD.ContForce
                            .PeakForce = MD.PeakForce
                            .MotorL = MD.MotorL
                            .MotorWight = MD.MotorWight
                            .MagneticWight = MD.MagneticWight
                            .PolePitch = MD.PolePitch
                            .ThermalResistant = MD.ThermalResistant
                            ' Only the Iron builders set AttractionForce; Ironless and DR rows
                            ' carry 0.
                            .AttractionForce = MD.AttractionForce

                            ' WType is the text the builder stored, such as "W1" or "SP", not the
                            ' slot number.
                            .WType = MDwd.WType
                            .ConCur = MDwd.ConCur
                            .PeakCur = MDwd.PeakCur
                            .BEMF = MDwd.BEMF
                            .Resistant = MDwd.Resistant
                            .Induct = MDwd.Induct
                            ' This is 0 for every W1 to W4 winding and for the F windings of
                            ' DR105_8, DR105_16 and DR105_80, because those builders never set it.
                            .PeakCurrentInLinearRange = MDwd.PeakCurrentInLinearRange
                        End With
                        ' Rows are appended in loop order, so for the built-in values PM2's W1, W2
                        ' and W3 rows come first, PM2 being the first filled index.
                        MD2List.Add(MD2)
                    End If
                Next
            End If
        Next

        ' For the built-in values the list holds 157 rows: 72 Ironless, 61 Iron and 24 DR.
        Return MD2List
    End Function


#End Region


#Region "DataType"
    ''' <summary>
    ''' The values serve as indexes into MotorTable and MotrStr. Inserting a member shifts every
    ''' later value, which leaves Motor.DB unaffected because rows store names as text. A renamed
    ''' member changes the stored Name only when the file is next rebuilt.
    ''' </summary>
    Public Enum MotorName
        '直线电机
        IL_First
        ''' <summary>
        ''' IL_First takes 0, so PM2 is 1 and MotorTable(1) is its slot. Marker members take slots
        ''' too, and those slots stay unfilled.
        ''' </summary>
        PM2
        PM4
        PM6
        ''' <summary>
        ''' PAX1 = 4, running to PAX5 = 8.
        ''' </summary>
        PAX1
        PAX2
        PAX3
        PAX4
        PAX5

        ''' <summary>
        ''' PBX2 = 9, running to PBX8 = 14.
        ''' </summary>
        PBX2
        PBX3
        PBX4
        PBX5
        PBX6
        PBX8
        '直线音圈电机
        PEX2
        ''' <summary>
        ''' PEX2 = 15 and PEX4 = 16. Placing PEX ahead of PDX and PDL here is what orders those rows
        ''' in the flat list.
        ''' </summary>
        PEX4
        PEX6
        PEX8

        ''' <summary>
        ''' PDX2 = 19, running to PDX10 = 23.
        ''' </summary>
        PDX2
        PDX4
        PDX6
        PDX8
        PDX10
        '直线比例阀
        PDL2
        ''' <summary>
        ''' PDL2 = 24 and PDL4 = 25, with PDL8 = 27.
        ''' </summary>
        PDL4
        PDL6
        PDL8
        ''' <summary>
        ''' IL_Last = 28, so the Ironless motors take values 1 to 27.
        ''' </summary>
        IL_Last
        ''' <summary>
        ''' IR_First = 29, and the Iron members that follow run from 30 to 56.
        ''' </summary>
        IR_First
        '角度位移电机
        CA2_55
        CA4_55
        CA6_55

        CA2_75
        CA4_75
        CA6_75

        CA2_115
        CA4_115
        CA6_115

        CB2_60
        CB4_60
        CB6_60

        CB2_80
        CB4_80
        CB6_80

        CB2_120
        CB4_120
        CB6_120

        CC2_64
        CC4_64
        CC6_64

        CC2_84
        CC4_84
        CC6_84

        CC2_124
        CC4_124
        CC6_124
        ''' <summary>
        ''' IR_Last = 57.
        ''' </summary>
        IR_Last
        ''' <summary>
        ''' DD_First = 58 and DD_Last = 59 enclose no motor, so their two slots never receive
        ''' windings.
        ''' </summary>
        DD_First
        DD_Last

        '角度力矩电机
        DR_First
        ''' <summary>
        ''' DR105_8 = 61, with DR_First at 60.
        ''' </summary>
        DR105_8
        DR105_16
        DR105_24
        DR105_32
        DR105_48
        DR105_80

        ''' <summary>
        ''' DR140_8 = 67, running to DR140_70 = 72.
        ''' </summary>
        DR140_8
        DR140_16
        DR140_24
        DR140_30
        DR140_50
        DR140_70
        ''' <summary>
        ''' DR_Last = 73 is the highest value, so MotrStr has 74 names and MotorTable 74 slots, 66
        ''' of them filled by builders.
        ''' </summary>
        DR_Last
    End Enum
    ''' <summary>
    ''' DD is declared, but no builder assigns it. An unfilled MotorINF holds the default, Ironless,
    ''' value 0.
    ''' </summary>
    Public Enum MotorType
        Ironless
        Iron
        DD
        DR
    End Enum
    ''' <summary>
    ''' Ironless builders use W1 to W4, Iron builders use S, SP, P and D, and DR builders use S and
    ''' F. The order here sets the row order within each motor in the flat list.
    ''' </summary>
    Public Enum WidingType
        ''' <summary>
        ''' W1 = 0 through F = 8 gives WidingStr nine names and every Wind array nine slots.
        ''' </summary>
        W1
        W2
        W3
        W4
        ''' <summary>
        ''' S = 4; both Iron and DR builders fill this slot.
        ''' </summary>
        S
        SP
        P
        D
        ''' <summary>
        ''' F = 8 is the last slot, and only DR builders fill it.
        ''' </summary>
        F
    End Enum


    ''' <summary>
    ''' 数据结构：直线电机复合量数据，物理意义参考文档注释
    ''' </summary>
    <Serializable> Structure MotorINF
        ''' <summary>
        ''' Value type. The builders write through With MotorTable(i_name), which changes the array
        ''' element in place because an array element is a variable. Copying an entry into a local
        ''' first would change only the copy.
        ''' </summary>
        Dim MType As MotorType
        ''' <summary>
        ''' Set from MotrStr by each builder. It stays Nothing for the eight marker slots, and for
        ''' every slot after a file load.
        ''' </summary>
        Dim Name As String
        ''' <summary>
        ''' ContForce through AttractionForce are motor-level values that MD_ConvertTo_MD2 copies
        ''' into each row of the motor.
        ''' </summary>
        Dim ContForce As Single
        Dim PeakForce As Single
        Dim MotorL As Single
        ''' <summary>
        ''' DR builders assign values computed with powers of ten, such as 5.8 × 10^-4 = 0.00058,
        ''' narrowed to Single.
        ''' </summary>
        Dim MotorWight As Single
        Dim MagneticWight As Single
        Dim PolePitch As Single
        Dim ThermalResistant As Single
        Dim AttractionForce As Single


        ''' <summary>
        ''' Each builder sizes this to WidingStr.Count and indexes it by WidingType value. Setting a
        ''' slot before the ReDim would throw NullReferenceException, since Wind starts as Nothing.
        ''' </summary>
        Dim Wind() As MotorWiding
    End Structure

    ''' <summary>
    ''' A winding slot whose WType is Nothing counts as unused everywhere in this class.
    ''' </summary>
    <Serializable> Structure MotorWiding
        ''' <summary>
        ''' Builders copy WidingStr text here, so the string in a row matches the WidingType member
        ''' name exactly.
        ''' </summary>
        Dim WType As String
        Dim ConCur As Single
        ''' <summary>
        ''' Ironless builders compute it as ConCur × 4; Iron and DR builders assign a literal.
        ''' </summary>
        Dim PeakCur As Single
        Dim BEMF As Single
        Dim Resistant As Single
        Dim Induct As Single
        Dim PeakCurrentInLinearRange As Single
    End Structure

    ''' <summary>
    ''' One flat row per motor and winding; this is the only row type stored in Motor.DB.
    ''' BinaryFormatter records fields by name, including the hidden backing fields of the
    ''' auto-properties. Renaming, adding or removing a property can stop an existing file from
    ''' loading.
    ''' </summary>
    <Serializable> Public Class MotorData2
        ''' <summary>
        ''' VBFixedString affects only Visual Basic file functions such as FilePut and FileGet.
        ''' BinaryFormatter ignores it, so strings longer than 20 characters are stored whole.
        ''' </summary>
        <VBFixedString(20)> Private _MotorType As String
        ''' <summary>
        ''' These three are the stored field names, _MotorType, _Name and _WType. The MType property
        ''' reads and writes _MotorType, so the name in the file differs from the property name.
        ''' </summary>
        <VBFixedString(20)> Private _Name As String
        <VBFixedString(20)> Private _WType As String

        ''' <summary>
        ''' Getter and setter pass the value straight through, with no trimming and no length check.
        ''' </summary>
        Public Property MType As String
            Get
                Return _MotorType
            End Get
            Set(value As String)
                _MotorType = value
            End Set
        End Property
        Public Property Name As String
            Get
                Return _Name
            End Get
            Set(value As String)
                _Name = value
            End Set
        End Property
        Public Property WType As String
            Get
                Return _WType
            End Get
            Set(value As String)
                _WType = value
            End Set
        End Property
        ''' <summary>
        ''' An auto-property's hidden field is its name with a leading underscore, for example
        ''' _ContForce, and that is the name recorded in the file.
        ''' </summary>
        Public Property ContForce As Single
        Public Property PeakForce As Single
        Public Property MotorL As Single
        Public Property MotorWight As Single
        Public Property MagneticWight As Single
        Public Property PolePitch As Single
        Public Property ThermalResistant As Single
        Public Property AttractionForce As Single
        ''' <summary>
        ''' MD_ConvertTo_MD2 copies the values from ConCur through PeakCurrentInLinearRange from
        ''' MotorWiding.
        ''' </summary>
        Public Property ConCur As Single
        Public Property PeakCur As Single
        Public Property BEMF As Single
        Public Property Resistant As Single
        Public Property Induct As Single
        Public Property PeakCurrentInLinearRange As Single
        ''' <summary>
        ''' Has no counterpart in MotorINF or MotorWiding. Rows loaded from a file keep whatever
        ''' value was saved.
        ''' </summary>
        Public Property F_Constant_Ratio As Single
    End Class
#End Region
End Class
