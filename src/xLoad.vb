' Sets up per-user registry keys, in-memory DataTables and the edit forms' controls, and moves
' saved vehicle settings between those tables and XML files on disk. Initialize must run first: it
' opens the registry keys that Load_Options and Load_MyDataVariables read, and it builds the table
' columns that ReadXml and WriteXml need. Each of the III, VC and SA editions gets its own set of
' four tables with matching column layouts. The load and save routines choose one set of tables
' from xS.Mode and share the single xD.fiSavedSettings path between them.
Option Strict On
Option Explicit On

Module xLoad

    ''' <summary>
    ''' Startup routine. It ensures both registry subkeys exist and are open for writing, builds
    ''' every table schema, and then fills the three flag list boxes. The two subkeys are handled
    ''' separately, so a missing Options key is created even when Settings already exists.
    ''' </summary>
    Public Sub Initialize()

        'Declare registry keys 
        xS.RegSettings = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Fabrikam Labs\" & _
                                My.Application.Info.Title & "\Settings", True)
        xS.RegOptions = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Fabrikam Labs\" & _
                                My.Application.Info.Title & "\Options", True)

        ' OpenSubKey returns Nothing when the key is absent. The key is then created, the handle
        ' that CreateSubKey returns is closed at once, and the key is opened again with write
        ' access. CreateSubKey also creates any missing parent keys on the path, so this works on
        ' a first run when nothing under the application's key exists.
        If xS.RegSettings Is Nothing Then
            'Create Settings subkey
            My.Computer.Registry.CurrentUser.CreateSubKey("Software\Fabrikam Labs\" & _
            My.Application.Info.Title & "\Settings").Close()
            'Populate object
            xS.RegSettings = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Fabrikam Labs\" & _
                                My.Application.Info.Title & "\Settings", True)
        End If

        ' Same create-then-reopen step for Options. After these two blocks, both RegSettings and
        ' RegOptions refer to writable keys, which Load_Options and Load_MyDataVariables rely on.
        If xS.RegOptions Is Nothing Then
            'Create Options subkey
            My.Computer.Registry.CurrentUser.CreateSubKey("Software\Fabrikam Labs\" & _
            My.Application.Info.Title & "\Options").Close()
            'Populate object
            xS.RegOptions = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Fabrikam Labs\" & _
                                My.Application.Info.Title & "\Options", True)
        End If

        'Create database schema, initializes all databases with datatables and datacolumns
        Call Initialize_DatabaseSchema()

        'Populate performance flag listboxes with flags as checkitems
        Call SetupFlagListIII(frmEdit_III_Handling.lstFlags)
        ' Each form is reached through its Visual Basic default instance, which is created on
        ' first reference. These calls may therefore construct the VC and SA edit forms here even
        ' if they are never shown.
        Call SetupFlagListVC(frmEdit_VC_Handling.lstFlags)
        Call SetupFlagListSA(frmEdit_SA_Handling.lstFlags)
    End Sub

    ''' <summary>
    ''' Builds twelve empty tables: image, all-vehicles, original-data and saved-settings for each
    ''' of the three editions. Every table is replaced with a new DataTable first, so calling this
    ''' again discards all rows and columns already loaded. Column names and types must match the
    ''' XML that Load_SavedSettings_FromFile reads, because the files are written without a schema.
    ''' </summary>
    Public Sub Initialize_DatabaseSchema()
        ' Assigning new instances here means no earlier table object stays linked to these fields.
        ' Any form or binding that still holds an old table will no longer see updates.
        xD.dbHandlingIII.dtImage = New DataTable
        xD.dbHandlingIII.dtAllVehicles = New DataTable
        xD.dbOriginalDataIII.dtHandling_VehicleData = New DataTable
        xD.dbSavedSettingsIII.dtVehicles = New DataTable

        xD.dbHandlingVC.dtImage = New DataTable
        xD.dbHandlingVC.dtAllVehicles = New DataTable
        xD.dbOriginalDataVC.dtHandling_VehicleData = New DataTable
        xD.dbSavedSettingsVC.dtVehicles = New DataTable

        xD.dbHandlingSA.dtImage = New DataTable
        xD.dbHandlingSA.dtAllVehicles = New DataTable
        xD.dbOriginalDataSA.dtHandling_VehicleData = New DataTable
        xD.dbSavedSettingsSA.dtVehicles = New DataTable


        ' Image table with a single String column named Data, so each row holds one string value.
        With xD.dbHandlingIII.dtImage.Columns
            .Add("Data", GetType(String))
        End With
        ' With no rows yet, AcceptChanges leaves the table empty. Rows added later start out as
        ' Added until the next AcceptChanges.
        xD.dbHandlingIII.dtImage.AcceptChanges()

        'Column Details
        'Restrict column names to 30 characters
        'Restrict column data types to String, Double, Integer to be consistent
        With xD.dbHandlingIII.dtAllVehicles.Columns
            ' Vehicle is the key of the table. Adding a row with a null Vehicle raises
            ' NoNullAllowedException, and a second row with an existing Vehicle value raises
            ' ConstraintException. Whether "ABC" and "abc" count as duplicates depends on the
            ' table's CaseSensitive setting, which is left at its default here.
            With .Add("Vehicle", GetType(String))
                .AllowDBNull = False
                .Unique = True
            End With
            .Add("Mass", GetType(Double))
            .Add("DimX", GetType(Double))
            .Add("DimY", GetType(Double))
            .Add("DimZ", GetType(Double))
            .Add("MassX", GetType(Double))
            .Add("MassY", GetType(Double))
            .Add("MassZ", GetType(Double))
            .Add("PercentSubmerged", GetType(Double))

            .Add("TractionMultiplier", GetType(Double))
            .Add("TractionLoss", GetType(Double))
            .Add("TractionBias", GetType(Double))
            ' Gears is stored as Double, like the other numeric tuning values. A value such as 5
            ' is held as 5.0, and code that needs a whole number must convert it.
            .Add("Gears", GetType(Double))
            .Add("MaximumVelocity", GetType(Double))
            .Add("EngineAcceleration", GetType(Double))
            ' DriveType and EngineType are held as strings, not numbers. Filters on them must
            ' compare text, for example DriveType = 'R' with quotes.
            .Add("DriveType", GetType(String))
            .Add("EngineType", GetType(String))
            .Add("BrakeDeceleration", GetType(Double))
            .Add("BrakeBias", GetType(Double))
            ' ABS is a String here and in the saved-settings tables, but a Boolean in the
            ' original-data tables. Copying a value between those tables therefore needs a
            ' conversion in one direction or the other.
            .Add("ABS", GetType(String))
            .Add("SteeringLock", GetType(Double))
            .Add("SuspensionForceLevel", GetType(Double))
            .Add("SuspensionDampingLevel", GetType(Double))
            .Add("SeatOffsetDistance", GetType(Double))
            .Add("CollisionDamageMultiplier", GetType(Double))
            .Add("MonetaryValue", GetType(Double))
            .Add("SuspensionUpperLimit", GetType(Double))
            .Add("SuspensionLowerLimit", GetType(Double))
            .Add("SuspensionBias", GetType(Double))
            .Add("Flags", GetType(String))
            ' Light settings are the only Integer columns in the III and VC layouts. Assigning a
            ' fractional Double to them is converted by DataRow, or fails if the value cannot be
            ' converted.
            .Add("FrontLights", GetType(Integer))
            .Add("RearLights", GetType(Integer))

        End With
        xD.dbHandlingIII.dtAllVehicles.AcceptChanges()

        'Column Details
        With xD.dbOriginalDataIII.dtHandling_VehicleData.Columns
            ' Original-data table for III. It uses the same column names and order as
            ' dtAllVehicles, with the same unique, non-null Vehicle key, so rows can be matched by
            ' vehicle name.
            With .Add("Vehicle", GetType(String))
                .AllowDBNull = False
                .Unique = True
            End With
            .Add("Mass", GetType(Double))
            .Add("DimX", GetType(Double))
            .Add("DimY", GetType(Double))
            .Add("DimZ", GetType(Double))
            .Add("MassX", GetType(Double))
            .Add("MassY", GetType(Double))
            .Add("MassZ", GetType(Double))
            .Add("PercentSubmerged", GetType(Double))

            .Add("TractionMultiplier", GetType(Double))
            .Add("TractionLoss", GetType(Double))
            .Add("TractionBias", GetType(Double))
            .Add("Gears", GetType(Double))
            .Add("MaximumVelocity", GetType(Double))
            .Add("EngineAcceleration", GetType(Double))
            .Add("DriveType", GetType(String))
            .Add("EngineType", GetType(String))
            .Add("BrakeDeceleration", GetType(Double))
            .Add("BrakeBias", GetType(Double))
            .Add("ABS", GetType(Boolean)) 'Boolean type cannot be changed to string
            .Add("SteeringLock", GetType(Double))
            .Add("SuspensionForceLevel", GetType(Double))
            .Add("SuspensionDampingLevel", GetType(Double))
            .Add("SeatOffsetDistance", GetType(Double))
            .Add("CollisionDamageMultiplier", GetType(Double))
            .Add("MonetaryValue", GetType(Double))
            .Add("SuspensionUpperLimit", GetType(Double))
            .Add("SuspensionLowerLimit", GetType(Double))
            .Add("SuspensionBias", GetType(Double))
            .Add("Flags", GetType(String))
            .Add("FrontLights", GetType(Integer))
            .Add("RearLights", GetType(Integer))

        End With
        xD.dbOriginalDataIII.dtHandling_VehicleData.AcceptChanges()

        'Column Details
        With xD.dbSavedSettingsIII.dtVehicles.Columns
            ' WriteXml on a standalone DataTable throws when TableName is empty. ReadXml also
            ' matches XML elements to this name, so "Vehicles" must stay the same for existing
            ' files to load.
            xD.dbSavedSettingsIII.dtVehicles.TableName = "Vehicles"
            ' Vehicle has no unique or non-null rule in the saved-settings tables. One vehicle can
            ' have any number of saved settings, and a setting can have no vehicle.
            .Add("Vehicle", GetType(String))
            ' SettingName is the only required column. It is not unique, so two settings may share
            ' a name. A row from a file without SettingName makes ReadXml fail.
            With .Add("SettingName", GetType(String))
                .AllowDBNull = False
            End With
            .Add("SettingDescription", GetType(String))
            .Add("SettingNotes", GetType(String))

            .Add("Mass", GetType(Double))
            .Add("DimX", GetType(Double))
            .Add("DimY", GetType(Double))
            .Add("DimZ", GetType(Double))
            .Add("MassX", GetType(Double))
            .Add("MassY", GetType(Double))
            .Add("MassZ", GetType(Double))
            .Add("PercentSubmerged", GetType(Double))

            .Add("TractionMultiplier", GetType(Double))
            .Add("TractionLoss", GetType(Double))
            .Add("TractionBias", GetType(Double))
            .Add("Gears", GetType(Double))
            .Add("MaximumVelocity", GetType(Double))
            .Add("EngineAcceleration", GetType(Double))
            .Add("DriveType", GetType(String))
            .Add("EngineType", GetType(String))
            .Add("BrakeDeceleration", GetType(Double))
            .Add("BrakeBias", GetType(Double))
            .Add("ABS", GetType(String))
            .Add("SteeringLock", GetType(Double))
            .Add("SuspensionForceLevel", GetType(Double))
            .Add("SuspensionDampingLevel", GetType(Double))
            .Add("SeatOffsetDistance", GetType(Double))
            .Add("CollisionDamageMultiplier", GetType(Double))
            .Add("MonetaryValue", GetType(Double))
            .Add("SuspensionUpperLimit", GetType(Double))
            .Add("SuspensionLowerLimit", GetType(Double))
            .Add("SuspensionBias", GetType(Double))
            .Add("Flags", GetType(String))
            .Add("FrontLights", GetType(Integer))
            .Add("RearLights", GetType(Integer))
        End With
        ' With CaseSensitive False, string comparisons in Select filters, sorting and constraints
        ' on this table ignore case. A filter such as SettingName = 'fast' therefore also returns
        ' a row named "Fast".
        xD.dbSavedSettingsIII.dtVehicles.CaseSensitive = False
        xD.dbSavedSettingsIII.dtVehicles.AcceptChanges()

        ' VC tables repeat the III layout, with one extra column, SuspensionAntidiveMultiplier.
        ' Changes made to one edition's columns have to be copied by hand to the other editions'
        ' tables.
        With xD.dbHandlingVC.dtImage.Columns
            .Add("Data", GetType(String))
        End With
        xD.dbHandlingVC.dtImage.AcceptChanges()

        'Column Details
        'Restrict column names to 30 characters
        'Restrict column data types to String, Double, Integer to be consistent
        With xD.dbHandlingVC.dtAllVehicles.Columns
            With .Add("Vehicle", GetType(String))
                .AllowDBNull = False
                .Unique = True
            End With
            .Add("Mass", GetType(Double))
            .Add("DimX", GetType(Double))
            .Add("DimY", GetType(Double))
            .Add("DimZ", GetType(Double))
            .Add("MassX", GetType(Double))
            .Add("MassY", GetType(Double))
            .Add("MassZ", GetType(Double))

            .Add("PercentSubmerged", GetType(Double))
            .Add("TractionMultiplier", GetType(Double))
            .Add("TractionLoss", GetType(Double))
            .Add("TractionBias", GetType(Double))
            .Add("Gears", GetType(Double))
            .Add("MaximumVelocity", GetType(Double))
            .Add("EngineAcceleration", GetType(Double))
            .Add("DriveType", GetType(String))
            .Add("EngineType", GetType(String))
            .Add("BrakeDeceleration", GetType(Double))
            .Add("BrakeBias", GetType(Double))
            .Add("ABS", GetType(String))
            .Add("SteeringLock", GetType(Double))
            .Add("SuspensionForceLevel", GetType(Double))
            .Add("SuspensionDampingLevel", GetType(Double))
            .Add("SeatOffsetDistance", GetType(Double))
            .Add("CollisionDamageMultiplier", GetType(Double))
            .Add("MonetaryValue", GetType(Double))
            .Add("SuspensionUpperLimit", GetType(Double))
            .Add("SuspensionLowerLimit", GetType(Double))
            .Add("SuspensionBias", GetType(Double))
            ' SuspensionAntidiveMultiplier sits between SuspensionBias and Flags. Any code that
            ' reads these rows by column position, not by name, sees every later column shifted by
            ' one compared with III.
            .Add("SuspensionAntidiveMultiplier", GetType(Double))
            .Add("Flags", GetType(String))
            .Add("FrontLights", GetType(Integer))
            .Add("RearLights", GetType(Integer))
        End With
        xD.dbHandlingVC.dtAllVehicles.AcceptChanges()

        'Column Details
        'Restrict column names to 30 characters
        'Restrict column data types to String, Double, Integer to be consistent
        With xD.dbOriginalDataVC.dtHandling_VehicleData.Columns
            With .Add("Vehicle", GetType(String))
                .AllowDBNull = False
                .Unique = True
            End With
            .Add("Mass", GetType(Double))
            .Add("DimX", GetType(Double))
            .Add("DimY", GetType(Double))
            .Add("DimZ", GetType(Double))
            .Add("MassX", GetType(Double))
            .Add("MassY", GetType(Double))
            .Add("MassZ", GetType(Double))

            .Add("PercentSubmerged", GetType(Double))
            .Add("TractionMultiplier", GetType(Double))
            .Add("TractionLoss", GetType(Double))
            .Add("TractionBias", GetType(Double))
            .Add("Gears", GetType(Double))
            .Add("MaximumVelocity", GetType(Double))
            .Add("EngineAcceleration", GetType(Double))
            .Add("DriveType", GetType(String))
            .Add("EngineType", GetType(String))
            .Add("BrakeDeceleration", GetType(Double))
            .Add("BrakeBias", GetType(Double))
            .Add("ABS", GetType(Boolean)) 'Boolean type cannot be changed to string
            .Add("SteeringLock", GetType(Double))
            .Add("SuspensionForceLevel", GetType(Double))
            .Add("SuspensionDampingLevel", GetType(Double))
            .Add("SeatOffsetDistance", GetType(Double))
            .Add("CollisionDamageMultiplier", GetType(Double))
            .Add("MonetaryValue", GetType(Double))
            .Add("SuspensionUpperLimit", GetType(Double))
            .Add("SuspensionLowerLimit", GetType(Double))
            .Add("SuspensionBias", GetType(Double))
            .Add("SuspensionAntidiveMultiplier", GetType(Double))
            .Add("Flags", GetType(String))
            .Add("FrontLights", GetType(Integer))
            .Add("RearLights", GetType(Integer))

        End With
        xD.dbOriginalDataVC.dtHandling_VehicleData.AcceptChanges()

        'Column Details
        'Restrict column names to 30 characters
        'Restrict column data types to String, Double, Integer to be consistent
        With xD.dbSavedSettingsVC.dtVehicles.Columns
            ' Same "Vehicles" table name as the III saved settings. Each edition's file is kept
            ' apart only by its path, not by the XML element name.
            xD.dbSavedSettingsVC.dtVehicles.TableName = "Vehicles"
            .Add("Vehicle", GetType(String))
            With .Add("SettingName", GetType(String))
                .AllowDBNull = False
            End With
            .Add("SettingDescription", GetType(String))
            .Add("SettingNotes", GetType(String))
            .Add("Mass", GetType(Double))
            .Add("DimX", GetType(Double))
            .Add("DimY", GetType(Double))
            .Add("DimZ", GetType(Double))
            .Add("MassX", GetType(Double))
            .Add("MassY", GetType(Double))
            .Add("MassZ", GetType(Double))

            .Add("PercentSubmerged", GetType(Double))
            .Add("TractionMultiplier", GetType(Double))
            .Add("TractionLoss", GetType(Double))
            .Add("TractionBias", GetType(Double))
            .Add("Gears", GetType(Double))
            .Add("MaximumVelocity", GetType(Double))
            .Add("EngineAcceleration", GetType(Double))
            .Add("DriveType", GetType(String))
            .Add("EngineType", GetType(String))
            .Add("BrakeDeceleration", GetType(Double))
            .Add("BrakeBias", GetType(Double))
            .Add("ABS", GetType(String))
            .Add("SteeringLock", GetType(Double))
            .Add("SuspensionForceLevel", GetType(Double))
            .Add("SuspensionDampingLevel", GetType(Double))
            .Add("SeatOffsetDistance", GetType(Double))
            .Add("CollisionDamageMultiplier", GetType(Double))
            .Add("MonetaryValue", GetType(Double))
            .Add("SuspensionUpperLimit", GetType(Double))
            .Add("SuspensionLowerLimit", GetType(Double))
            .Add("SuspensionBias", GetType(Double))
            .Add("SuspensionAntidiveMultiplier", GetType(Double))
            .Add("Flags", GetType(String))
            .Add("FrontLights", GetType(Integer))
            .Add("RearLights", GetType(Integer))

        End With
        ' Case-insensitive comparisons apply to the VC saved settings as well.
        xD.dbSavedSettingsVC.dtVehicles.CaseSensitive = False
        xD.dbSavedSettingsVC.dtVehicles.AcceptChanges()

        With xD.dbHandlingSA.dtImage.Columns
            .Add("Data", GetType(String))
        End With
        xD.dbHandlingSA.dtImage.AcceptChanges()

        'Column Details
        'Restrict column names to 30 characters
        'Restrict column data types to String, Double, Integer to be consistent
        With xD.dbHandlingSA.dtAllVehicles.Columns
            With .Add("Vehicle", GetType(String))
                .AllowDBNull = False
                .Unique = True
            End With
            .Add("Mass", GetType(Double))
            ' San Andreas rows have TurnMass and DragMultiplier where III and VC have DimX, DimY
            ' and DimZ. They also split Flags into ModelFlags and HandlingFlags and add
            ' EngineInertia, SuspensionHighSpdComDamp and AnimationGroup (SuspensionAntidiveMultiplier
            ' they share with VC). Code that reads columns by name must branch on edition.
            .Add("TurnMass", GetType(Double))
            .Add("DragMultiplier", GetType(Double))
            .Add("MassX", GetType(Double))
            .Add("MassY", GetType(Double))
            .Add("MassZ", GetType(Double))

            .Add("PercentSubmerged", GetType(Double))
            .Add("TractionMultiplier", GetType(Double))
            .Add("TractionLoss", GetType(Double))
            .Add("TractionBias", GetType(Double))
            .Add("Gears", GetType(Double))
            .Add("MaximumVelocity", GetType(Double))
            .Add("EngineAcceleration", GetType(Double))
            .Add("EngineInertia", GetType(Double))
            .Add("DriveType", GetType(String))
            .Add("EngineType", GetType(String))
            .Add("BrakeDeceleration", GetType(Double))
            .Add("BrakeBias", GetType(Double))
            .Add("ABS", GetType(String))
            .Add("SteeringLock", GetType(Double))
            .Add("SuspensionForceLevel", GetType(Double))
            .Add("SuspensionDampingLevel", GetType(Double))
            .Add("SuspensionHighSpdComDamp", GetType(Double))
            .Add("SuspensionUpperLimit", GetType(Double))
            .Add("SuspensionLowerLimit", GetType(Double))
            .Add("SuspensionBias", GetType(Double))
            .Add("SuspensionAntidiveMultiplier", GetType(Double))
            ' In SA, SeatOffsetDistance, CollisionDamageMultiplier and MonetaryValue come after
            ' the whole suspension group. In III and VC they come before the suspension limits, so
            ' column positions differ between editions.
            .Add("SeatOffsetDistance", GetType(Double))
            .Add("CollisionDamageMultiplier", GetType(Double))
            .Add("MonetaryValue", GetType(Double))
            .Add("ModelFlags", GetType(String))
            .Add("HandlingFlags", GetType(String))
            .Add("FrontLights", GetType(Integer))
            .Add("RearLights", GetType(Integer))
            .Add("AnimationGroup", GetType(Integer)) 'Used for bikes
        End With
        xD.dbHandlingSA.dtAllVehicles.AcceptChanges()

        'Column Details
        'Restrict column names to 30 characters
        'Restrict column data types to String, Double, Integer to be consistent
        With xD.dbOriginalDataSA.dtHandling_VehicleData.Columns
            With .Add("Vehicle", GetType(String))
                .AllowDBNull = False
                .Unique = True
            End With
            .Add("Mass", GetType(Double))
            .Add("TurnMass", GetType(Double))
            .Add("DragMultiplier", GetType(Double))
            .Add("MassX", GetType(Double))
            .Add("MassY", GetType(Double))
            .Add("MassZ", GetType(Double))

            .Add("PercentSubmerged", GetType(Double))
            .Add("TractionMultiplier", GetType(Double))
            .Add("TractionLoss", GetType(Double))
            .Add("TractionBias", GetType(Double))
            .Add("Gears", GetType(Double))
            .Add("MaximumVelocity", GetType(Double))
            .Add("EngineAcceleration", GetType(Double))
            .Add("EngineInertia", GetType(Double))
            .Add("DriveType", GetType(String))
            .Add("EngineType", GetType(String))
            .Add("BrakeDeceleration", GetType(Double))
            .Add("BrakeBias", GetType(Double))
            .Add("ABS", GetType(String))
            .Add("SteeringLock", GetType(Double))
            .Add("SuspensionForceLevel", GetType(Double))
            .Add("SuspensionDampingLevel", GetType(Double))
            .Add("SuspensionHighSpdComDamp", GetType(Double))
            .Add("SuspensionUpperLimit", GetType(Double))
            .Add("SuspensionLowerLimit", GetType(Double))
            .Add("SuspensionBias", GetType(Double))
            .Add("SuspensionAntidiveMultiplier", GetType(Double))
            .Add("SeatOffsetDistance", GetType(Double))
            .Add("CollisionDamageMultiplier", GetType(Double))
            .Add("MonetaryValue", GetType(Double))
            .Add("ModelFlags", GetType(String))
            .Add("HandlingFlags", GetType(String))
            .Add("FrontLights", GetType(Integer))
            .Add("RearLights", GetType(Integer))
            .Add("AnimationGroup", GetType(Integer)) 'Used for bikes
        End With
        xD.dbOriginalDataSA.dtHandling_VehicleData.AcceptChanges()

        'Column Details
        'Restrict column names to 30 characters
        'Restrict column data types to String, Double, Integer to be consistent
        With xD.dbSavedSettingsSA.dtVehicles.Columns
            ' Saved-settings table for SA. It has the same SA column set as dtAllVehicles, with
            ' the four setting columns placed in front and no key constraint on Vehicle.
            xD.dbSavedSettingsSA.dtVehicles.TableName = "Vehicles"

            .Add("Vehicle", GetType(String))
            With .Add("SettingName", GetType(String))
                .AllowDBNull = False
            End With
            .Add("SettingDescription", GetType(String))
            .Add("SettingNotes", GetType(String))
            .Add("Mass", GetType(Double))
            .Add("TurnMass", GetType(Double))
            .Add("DragMultiplier", GetType(Double))
            .Add("MassX", GetType(Double))
            .Add("MassY", GetType(Double))
            .Add("MassZ", GetType(Double))

            .Add("PercentSubmerged", GetType(Double))
            .Add("TractionMultiplier", GetType(Double))
            .Add("TractionLoss", GetType(Double))
            .Add("TractionBias", GetType(Double))
            .Add("Gears", GetType(Double))
            .Add("MaximumVelocity", GetType(Double))
            .Add("EngineAcceleration", GetType(Double))
            .Add("EngineInertia", GetType(Double))
            .Add("DriveType", GetType(String))
            .Add("EngineType", GetType(String))
            .Add("BrakeDeceleration", GetType(Double))
            .Add("BrakeBias", GetType(Double))
            .Add("ABS", GetType(String))
            .Add("SteeringLock", GetType(Double))
            .Add("SuspensionForceLevel", GetType(Double))
            .Add("SuspensionDampingLevel", GetType(Double))
            .Add("SuspensionHighSpdComDamp", GetType(Double))
            .Add("SuspensionUpperLimit", GetType(Double))
            .Add("SuspensionLowerLimit", GetType(Double))
            .Add("SuspensionBias", GetType(Double))
            .Add("SuspensionAntidiveMultiplier", GetType(Double))
            .Add("SeatOffsetDistance", GetType(Double))
            .Add("CollisionDamageMultiplier", GetType(Double))
            .Add("MonetaryValue", GetType(Double))
            .Add("ModelFlags", GetType(String))
            .Add("HandlingFlags", GetType(String))
            .Add("FrontLights", GetType(Integer))
            .Add("RearLights", GetType(Integer))
            .Add("AnimationGroup", GetType(Integer)) 'Used for bikes
        End With
        ' SA saved settings get the same case-insensitive comparisons as III and VC.
        xD.dbSavedSettingsSA.dtVehicles.CaseSensitive = False
        xD.dbSavedSettingsSA.dtVehicles.AcceptChanges()

    End Sub

    ''' <summary>
    ''' Reads the column resize style from the Options key. Any exception falls back to HeaderSize.
    ''' That includes a stored value CInt cannot convert, or RegOptions being Nothing because
    ''' Initialize has not run.
    ''' </summary>
    Public Sub Load_Options()
        'Load columnheader resize style option
        Try
            ' GetValue returns the supplied default, HeaderSize as an Integer, when the value is
            ' missing. If "2" is stored, CInt gives 2, which casts to ColumnContent. If "abc" is
            ' stored, CInt throws and the Catch applies HeaderSize.
            xO.ColumnResizeStyle = CType(CInt(xS.RegOptions.GetValue("ColumnResizeStyle", CInt(ColumnHeaderAutoResizeStyle.HeaderSize))), ColumnHeaderAutoResizeStyle)
        Catch ex As Exception
            'If value retrieved is not important then specify action to take
            xO.ColumnResizeStyle = ColumnHeaderAutoResizeStyle.HeaderSize
        End Try

    End Sub

    ''' <summary>
    ''' Builds the handling file path from the CurrentFolder setting. It needs RegSettings to be
    ''' open first, otherwise this throws a NullReferenceException that is not caught here.
    ''' </summary>
    Public Sub Load_MyDataVariables()
        ' If CurrentFolder has never been stored, the empty-string default is used. The path below
        ' is then built from that empty default.
        xD.dirGTA = CStr(xS.RegSettings.GetValue("CurrentFolder", ""))
        ' FileInfo only describes a path and does not require the file to exist. Existence has to
        ' be checked separately before the file is read.
        xD.fiHandlingFile = My.Computer.FileSystem.GetFileInfo(xD.dirGTA & "\data\handling.cfg")
    End Sub

    ''' <summary>
    ''' Resets each edit form's settings image list to a single icon, so the icon is always at index
    ''' 0. Because of the Clear, repeated calls do not add duplicate images.
    ''' </summary>
    Public Sub Load_ImageLists()
        'Load image lists
        With frmEdit_III_Handling
            .ImageList_Settings.Images.Clear()
            ' The Color argument marks white pixels in the bitmap as transparent when the image
            ' list draws the icon.
            .ImageList_Settings.Images.Add(My.Resources.Configure_16, System.Drawing.Color.White)
        End With
        With frmEdit_VC_Handling
            .ImageList_Settings.Images.Clear()
            .ImageList_Settings.Images.Add(My.Resources.Configure_16, System.Drawing.Color.White)
        End With
        With frmEdit_SA_Handling
            .ImageList_Settings.Images.Clear()
            .ImageList_Settings.Images.Add(My.Resources.Configure_16, System.Drawing.Color.White)
        End With
    End Sub

    ''' <summary>
    ''' Any runtime error in this routine, including fiSavedSettings being Nothing, jumps to LoadFailed and
    ''' shows one generic message. When the file does not exist, the table is left as it is with no
    ''' message. When Verify_SavedSettings rejects the file, the table is not filled, and the next
    ''' Save_SavedSettings_ToFile overwrites that file with whatever the table then holds.
    ''' </summary>
    Public Sub Load_SavedSettings_FromFile()
        On Error GoTo LoadFailed
        ' Only the table for the current mode is filled. A mode outside the three cases falls
        ' through with no load and no message.
        Select Case xS.Mode
            Case GTAMode.III
                If My.Computer.FileSystem.FileExists(xD.fiSavedSettings.FullName) Then
                    If Verify_SavedSettings(xD.fiSavedSettings.FullName) = True Then
                        ' Because the files are written with IgnoreSchema, ReadXml depends on the
                        ' columns that Initialize_DatabaseSchema created. Rows from the file are
                        ' added to any rows already in the table, and XML elements with no
                        ' matching column are skipped.
                        xD.dbSavedSettingsIII.dtVehicles.ReadXml(xD.fiSavedSettings.FullName)
                        ' Marks the loaded rows as Unchanged, so later RowState checks or
                        ' GetChanges report only edits made after loading.
                        xD.dbSavedSettingsIII.dtVehicles.AcceptChanges()
                    Else
                        MsgBox("Database for GTA III saved settings is corrupt, settings have been lost.  A new database will be created.", MsgBoxStyle.Exclamation, "Saved Settings Error")
                    End If
                End If
            Case GTAMode.VC
                If My.Computer.FileSystem.FileExists(xD.fiSavedSettings.FullName) Then
                    If Verify_SavedSettings(xD.fiSavedSettings.FullName) = True Then
                        xD.dbSavedSettingsVC.dtVehicles.ReadXml(xD.fiSavedSettings.FullName)
                        xD.dbSavedSettingsVC.dtVehicles.AcceptChanges()
                    Else
                        MsgBox("Database for GTA Vice City saved settings is corrupt, settings have been lost.  A new database will be created.", MsgBoxStyle.Exclamation, "Saved Settings Error")
                    End If
                End If
            Case GTAMode.SA
                If My.Computer.FileSystem.FileExists(xD.fiSavedSettings.FullName) Then
                    If Verify_SavedSettings(xD.fiSavedSettings.FullName) = True Then
                        xD.dbSavedSettingsSA.dtVehicles.ReadXml(xD.fiSavedSettings.FullName)
                        xD.dbSavedSettingsSA.dtVehicles.AcceptChanges()
                    Else
                        MsgBox("Database for GTA San Andreas saved settings is corrupt, settings have been lost.  A new database will be created.", MsgBoxStyle.Exclamation, "Saved Settings Error")
                    End If

                End If
        End Select

        Exit Sub
LoadFailed:
        MsgBox("An error occured while loading saved vehicle settings from file", MsgBoxStyle.Critical, "xLoad.Load_SavedSettings_FromFile")
        Exit Sub
    End Sub

    ''' <summary>
    ''' Writes the current mode's saved-settings table as XML data with no inline schema. No error
    ''' handling is done here, so a failure in WriteXml, such as an unwritable path, passes to the
    ''' caller. A mode outside the three cases writes nothing.
    ''' </summary>
    Public Sub Save_SavedSettings_ToFile()
        'Saved Settings will be saved as XML files because of size
        Select Case xS.Mode
            Case GTAMode.III
                ' With no saved-settings path set, the file goes to the application's folder under
                ' a name for that edition. Load_SavedSettings_FromFile only reads
                ' xD.fiSavedSettings, so a file written this way is not reloaded unless that path
                ' is later set to it.
                If IsNothing(xD.fiSavedSettings) Then
                    ' IgnoreSchema writes only the rows. Reading the file back therefore needs the
                    ' same TableName and column names that Initialize_DatabaseSchema defines, and
                    ' a renamed column would silently drop that value on the next load.
                    xD.dbSavedSettingsIII.dtVehicles.WriteXml(My.Application.Info.DirectoryPath & "\GTA3 Settings.veh", XmlWriteMode.IgnoreSchema)
                Else
                    xD.dbSavedSettingsIII.dtVehicles.WriteXml(xD.fiSavedSettings.FullName, XmlWriteMode.IgnoreSchema)
                End If
            Case GTAMode.VC
                If IsNothing(xD.fiSavedSettings) Then
                    xD.dbSavedSettingsVC.dtVehicles.WriteXml(My.Application.Info.DirectoryPath & "\GTAVC Settings.veh", XmlWriteMode.IgnoreSchema)
                Else
                    xD.dbSavedSettingsVC.dtVehicles.WriteXml(xD.fiSavedSettings.FullName, XmlWriteMode.IgnoreSchema)
                End If
            Case GTAMode.SA
                If IsNothing(xD.fiSavedSettings) Then
                    xD.dbSavedSettingsSA.dtVehicles.WriteXml(My.Application.Info.DirectoryPath & "\GTASA Settings.veh", XmlWriteMode.IgnoreSchema)
                Else
                    xD.dbSavedSettingsSA.dtVehicles.WriteXml(xD.fiSavedSettings.FullName, XmlWriteMode.IgnoreSchema)
                End If
        End Select
    End Sub


End Module
