<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The small test save of shared/save-layout.md: the tags every job scans for, in the game's NBT
''' (each type byte written as &amp;H80 - type, values big-endian). Each field is one value of the
''' save, so a test changes what it needs and compares the bytes the program wrote with Bytes().
''' </summary>
Public Class TestSave
    Public Time0 As Long = 47000
    Public Spawn As Integer() = {100, 64, -5}
    Public Experience As Integer = 140
    Public Dimension As Integer = -2
    Public Pos As Double() = {12.5, 70, -33.5}
    Public Protein As Integer = 1000
    Public Phytonutrients As Integer = 1000
    Public Insulin As Integer = 2400
    Public WalkSpeed As Single = 0.1F
    Public Items As New List(Of Byte()) From {Item(0, 276, 7)}
    Public Effects As New List(Of Byte())
    Public Notifier As String = "the_uncrafted_trigger_notifier_"

    ''' <summary>Where the program looks for level.dat; the tests' own output folder.</summary>
    Public Shared ReadOnly Property Folder As String
        Get
            Assert.Equal(Path.GetDirectoryName(GetType(TestSave).Assembly.Location), Application.StartupPath)
            Return Application.StartupPath
        End Get
    End Property

    Public Shared ReadOnly Property LevelDat As String
        Get
            Return Path.Combine(Folder, "level.dat")
        End Get
    End Property

    Public Function Bytes() As Byte()
        Dim player As New List(Of Byte()) From {
            IntTag("experience", Experience),
            IntTag("Dimension", Dimension),
            ListTag("Pos", 6, Pos.Select(Function(p) BigEndian(BitConverter.GetBytes(p)))),
            IntTag("protein", Protein),
            IntTag("phytonutrients", Phytonutrients),
            IntTag("insulin_resistance", Insulin),
            CompoundTag("abilities", Tag(5, "walkSpeed", BigEndian(BitConverter.GetBytes(WalkSpeed)))),
            ListTag("Inventory", 10, Items),
            IntTag("sacred_stone_crafted", 0),
            ByteTag("fleeing", 0)}
        If Effects.Count > 0 Then player.Add(ListTag("ActiveEffects", 10, Effects))
        Return CompoundTag("", CompoundTag("Data",
            Tag(4, "Time0", BigEndian(BitConverter.GetBytes(Time0))),
            IntTag("spawn_x", Spawn(0)), IntTag("spawn_y", Spawn(1)), IntTag("spawn_z", Spawn(2)),
            IntTag("earliest_version_run_in_here", 1), IntTag("latest_Map_version_read_in", 2), IntTag("LMRN", 3),
            CompoundTag("Player", player.ToArray()),
            ByteTag(Notifier, 0),
            Tag(4, "LastPlayed", New Byte(7) {}), Tag(4, "RandomSeed", New Byte(7) {}), Tag(4, "SizeOnDisk", New Byte(7) {}),
            IntTag("GameType", 0), IntTag("rainTime", 0), IntTag("thunderTime", 0), IntTag("version", 19133),
            ByteTag("raining", 0), ByteTag("thundering", 0), ByteTag("hardcore", 0)))
    End Function

    ''' <summary>An item compound's payload, as a player's inventory holds it.</summary>
    Public Shared Function Item(slot As Byte, id As Short, damage As Integer, Optional subtype As Short = 0,
                                Optional count As Byte = 1, Optional tags As Byte()() = Nothing) As Byte()
        Return CompoundPayload(IntTag("damage", damage), ShortTag("subtype", subtype), ByteTag("Slot", slot), ShortTag("id", id),
                               ByteTag("Count", count), Concat(If(tags, {})))
    End Function

    ''' <summary>An effect compound's payload, in the form the program writes it.</summary>
    Public Shared Function Effect(id As Byte, amplifier As Byte) As Byte()
        Return CompoundPayload(ByteTag("Ambient", 0), IntTag("Duration", Integer.MaxValue), ByteTag("Id", id), ByteTag("Amplifier", amplifier))
    End Function

    ''' <summary>The tags of a compound and its end, as a list holds its compounds.</summary>
    Public Shared Function CompoundPayload(ParamArray tags As Byte()()) As Byte()
        Return Concat(Concat(tags), {0})
    End Function

    Public Shared Function Tag(type As Byte, name As String, payload As Byte()) As Byte()
        Dim nameBytes = Text.Encoding.ASCII.GetBytes(name)
        Return Concat({CByte(&H80 - type), 0, CByte(nameBytes.Length)}, nameBytes, payload)
    End Function

    Public Shared Function ByteTag(name As String, value As Byte) As Byte()
        Return Tag(1, name, {value})
    End Function

    Public Shared Function ShortTag(name As String, value As Short) As Byte()
        Return Tag(2, name, BigEndian(BitConverter.GetBytes(value)))
    End Function

    Public Shared Function IntTag(name As String, value As Integer) As Byte()
        Return Tag(3, name, BigEndian(BitConverter.GetBytes(value)))
    End Function

    Public Shared Function ListTag(name As String, elementType As Byte, elements As IEnumerable(Of Byte())) As Byte()
        Return Tag(9, name, Concat({CByte(&H80 - elementType)}, BigEndian(BitConverter.GetBytes(elements.Count())), Concat(elements.ToArray())))
    End Function

    Public Shared Function CompoundTag(name As String, ParamArray tags As Byte()()) As Byte()
        Return Tag(10, name, CompoundPayload(tags))
    End Function

    Private Shared Function BigEndian(value As Byte()) As Byte()
        Array.Reverse(value)
        Return value
    End Function

    Private Shared Function Concat(ParamArray parts As Byte()()) As Byte()
        Return parts.SelectMany(Function(p) p).ToArray()
    End Function

    ''' <summary>
    ''' Clears what earlier runs left in the folder (unpacked copies, batches, backups) and puts
    ''' this save there, gzip-packed, as level.dat.
    ''' </summary>
    Public Sub Write()
        For Each name In {"level", "level.gz", "level.dat", "200", "200.gz", "200.dat", "decom.bat", "com.bat"}
            File.Delete(Path.Combine(Folder, name))
        Next
        If Directory.Exists(Backups) Then Directory.Delete(Backups, True)
        Pack(Bytes(), LevelDat)
    End Sub

    Public Shared ReadOnly Property Backups As String
        Get
            Return Path.Combine(Folder, "【备份】")
        End Get
    End Property

    Public Shared Sub Pack(data As Byte(), gzPath As String)
        Using output = File.Create(gzPath), zip As New IO.Compression.GZipStream(output, IO.Compression.CompressionMode.Compress)
            zip.Write(data, 0, data.Length)
        End Using
    End Sub

    Public Shared Function Unpack(gzPath As String) As Byte()
        Using input = File.OpenRead(gzPath), unzip As New IO.Compression.GZipStream(input, IO.Compression.CompressionMode.Decompress), result As New MemoryStream()
            unzip.CopyTo(result)
            Return result.ToArray()
        End Using
    End Function

    ''' <summary>The save bytes that level.dat now holds.</summary>
    Public Shared Function Read() As Byte()
        Return Unpack(LevelDat)
    End Function
End Class
