Option Explicit On
Option Strict On
Imports Microsoft.Win32
Imports System.IO

Module xDeclare

#Region "Data Types Used By This Application"
    ''' <summary>
    ''' Values start at 1, so a Mode that has never been assigned holds 0, which names none of the
    ''' three games.
    ''' </summary>
    Enum GTAMode ' List of supported games
        III = 1
        [VC] = 2
        SA = 3
    End Enum
    ''' <summary>
    ''' Value type: copying xS copies its flags, but both copies still refer to the same two
    ''' RegistryKey objects.
    ''' </summary>
    Public Structure Application_Settings ' Variables used/required by this application to operate normally
        Dim Mode As GTAMode ' SA - Vice City - III ...
        Dim FileOpen As Boolean ' Was their a selected .cfg file
        Dim FileChanged As Boolean ' Has the selected .cfg file changed
        Dim AppLoaded As Boolean ' Has the application been loaded
        Dim NewDBfile As String ' The user requested to save the database file as ...
        Dim Triggers As Application_Triggers ' Was an option selected that triggers a collection of commands/methods
        Dim RegSettings As RegistryKey ' Settings Registry Key
        Dim RegOptions As RegistryKey ' Options Registry Key
    End Structure
    Public Structure Application_Triggers
        Dim AllowSettingCompare_OnTextChanged As Boolean
        ''' <summary>
        ''' Typed Object, so with Option Strict On it has to be converted explicitly before it can
        ''' be tested as a flag.
        ''' </summary>
        Dim AllowSettingLoad_OnSettingSelection As Object
        Dim FormLoaded_Main As Boolean
        Dim FormLoaded_EditHandlingData As Boolean
    End Structure ' Selections with a trigger
    Public Structure Application_Options
        Dim StartCenterScreen As Boolean ' Center Form when application launches
        Dim ColumnResizeStyle As ColumnHeaderAutoResizeStyle ' When editing central database
    End Structure
    ''' <summary>
    ''' Value type made only of references: a copy of xD shares the same DataTable and FileInfo
    ''' objects, so edits made through the copy reach the tables held here.
    ''' </summary>
    Public Structure Application_Data
        ' Application's handling values database from both .cfg and .dat
        Dim dbHandlingVC As VC_HandlingData 'The combined active handling database
        Dim dbHandlingSA As SA_HandlingData 'current ...
        Dim dbHandlingIII As III_HandlingData 'current ...

        ' GTA original handling values either from the installed game's .cfg or .dat
        Dim dbOriginalDataVC As VC_OriginalData 'to save, restore or delete user's custom settings
        Dim dbOriginalDataSA As SA_OriginalData
        Dim dbOriginalDataIII As III_OriginalData

        ' User's custom saved settings, kept in the edition's .veh file
        Dim dbSavedSettingsVC As VC_SavedData 'To show what has already been modified
        Dim dbSavedSettingsSA As SA_SavedData 'to apply custom settings
        Dim dbSavedSettingsIII As III_SavedData

        ' GTA startup programs, one table per game, kept in the edition's .gsm file
        Dim dbStartupPrograms As GTA_StartupData

        'Used to move data from one form to another (uses an object filed with data)
        Dim ClipBoardVC As VC_ClipBoard
        Dim ClipBoardSA As SA_ClipBoard
        Dim ClipBoardIII As III_ClipBoard
        Dim fiHandlingFile As FileInfo ' GTA's default handling.cfg/.dat file
        Dim fiSavedSettings As FileInfo ' .veh file for user to save his/hers handling settings
        Dim fiGTAStartupDatabase As FileInfo ' .gsm database of known startup programs
        ' Contains the file_path of the last saved or opened DataBase (recently opened item)
        Dim CurrentFile As String
        Dim dirGTA As String ' Installed folder location for GTA chosen game engine
        Dim GTAexe As String ' Executable file for most recent application launched
    End Structure
#End Region

#Region "Grand Theft Auto: Vice City Declares"
    ' Handling.dat orignated handling datatable ..
    Structure VC_OriginalData
        Dim dtHandling_VehicleData As DataTable ' Orignated .cfg/.dat
    End Structure
    ' Handling.cfg orignated handling datatable
    Structure VC_HandlingData
        Dim dtImage As DataTable ' .cfg/.dat file info
        Dim dtAllVehicles As DataTable ' combined current database
    End Structure
    ' User's saved settings datatable (.veh file)
    Structure VC_SavedData
        Dim dtVehicles As DataTable ' User selected custom handling data file
    End Structure
    ''' <summary>
    ''' Holds a whole VC_Car by value, so a clipboard taken from a record does not follow later
    ''' edits to that record.
    ''' </summary>
    Structure VC_ClipBoard
        Dim CarData As VC_Car
    End Structure
    ''' <summary>
    ''' Built from nested structures, so assigning a car record copies every section; changing the
    ''' copy leaves the source record as it was.
    ''' </summary>
    Structure VC_Car
        Dim ID As String
        Dim Flags As String
        Dim Design As VC_Car_Design
        Dim Traction As VC_Car_Traction
        Dim Engine As VC_Car_Engine
        Dim Brakes As VC_Car_Brakes
        Dim Suspension As VC_Car_Suspension
        Dim Misc As VC_Car_Misc
    End Structure
    Structure VC_Car_Design
        Dim Owner As String
        Dim Mass As String
        Dim PercentSubmerged As String
        Dim SeatOffsetDistance As String
        Dim DimX As String
        Dim DimY As String
        Dim DimZ As String
        Dim MassX As String
        Dim MassY As String
        Dim MassZ As String
    End Structure
    Structure VC_Car_Traction
        Dim Owner As String
        Dim TractionMultiplier As String
        Dim TractionLoss As String
        Dim TractionBias As String
        Dim SteeringLock As String
    End Structure
    Structure VC_Car_Engine
        Dim Owner As String
        Dim Gears As String
        Dim MaximumVelocity As String
        Dim EngineAcceleration As String
        Dim DriveType As String
        Dim EngineType As String
    End Structure
    Structure VC_Car_Brakes
        Dim Owner As String
        Dim BrakeDeceleration As String
        Dim BrakeBias As String
        ''' <summary>
        ''' The only field here that is not a String. It defaults to False, while any String field
        ''' that is never set stays Nothing rather than empty.
        ''' </summary>
        Dim BrakeABS As Boolean
    End Structure
    Structure VC_Car_Suspension
        Dim Owner As String
        Dim SuspensionForceLevel As String
        Dim SuspensionDampingLevel As String
        Dim SuspensionUpperLimit As String
        Dim SuspensionLowerLimit As String
        Dim SuspensionBias As String
        Dim SuspensionAntidiveMultiplier As String
    End Structure
    Structure VC_Car_Misc
        Dim Owner As String
        Dim CollisionDamageMultiplier As String
        Dim MonetaryValue As String
        Dim FrontLights As String
        Dim RearLights As String
    End Structure
#End Region

#Region "Grand Theft Auto: San Andreas Declares"
    Structure SA_OriginalData
        Dim dtHandling_VehicleData As DataTable
    End Structure
    Structure SA_HandlingData
        Dim dtImage As DataTable
        Dim dtAllVehicles As DataTable
    End Structure
    Structure SA_SavedData
        Dim dtVehicles As DataTable
    End Structure
    Structure SA_ClipBoard
        Dim CarData As SA_Car
    End Structure
    ''' <summary>
    ''' This layout has separate model and handling flags and no DimX/DimY/DimZ, so VC and III
    ''' records cannot be copied into it field for field.
    ''' </summary>
    Structure SA_Car
        Dim ID As String
        Dim ModelFlags As String
        Dim HandlingFlags As String
        Dim Design As SA_Car_Design
        Dim Traction As SA_Car_Traction
        Dim Engine As SA_Car_Engine
        Dim Brakes As SA_Car_Brakes
        Dim Suspension As SA_Car_Suspension
        Dim Misc As SA_Car_Misc
    End Structure
    Structure SA_Car_Design
        Dim Owner As String
        Dim Mass As String
        Dim TurnMass As String
        Dim DragMultiplier As String
        Dim PercentSubmerged As String
        Dim SeatOffsetDistance As String
        Dim MassX As String
        Dim MassY As String
        Dim MassZ As String
    End Structure
    Structure SA_Car_Traction
        Dim Owner As String
        Dim TractionMultiplier As String
        Dim TractionLoss As String
        Dim TractionBias As String
        Dim SteeringLock As String
    End Structure
    Structure SA_Car_Engine
        Dim Owner As String
        Dim Gears As String
        Dim MaximumVelocity As String
        Dim EngineAcceleration As String
        Dim EngineInertia As String
        Dim DriveType As String
        Dim EngineType As String
    End Structure
    Structure SA_Car_Brakes
        Dim Owner As String
        Dim BrakeDeceleration As String
        Dim BrakeBias As String
        Dim BrakeABS As Boolean
    End Structure
    Structure SA_Car_Suspension
        Dim Owner As String
        Dim SuspensionForceLevel As String
        Dim SuspensionDampingLevel As String
        Dim SuspensionHighSpdComDamp As String
        Dim SuspensionUpperLimit As String
        Dim SuspensionLowerLimit As String
        Dim SuspensionBias As String
        Dim SuspensionAntidiveMultiplier As String
    End Structure
    Structure SA_Car_Misc
        Dim Owner As String
        Dim CollisionDamageMultiplier As String
        Dim MonetaryValue As String
        Dim FrontLights As String
        Dim RearLights As String
        Dim AnimationGroup As String
    End Structure
#End Region

#Region "Grand Theft Auto III Declares"
    Structure III_OriginalData
        Dim dtHandling_VehicleData As DataTable
    End Structure
    Structure III_HandlingData
        Dim dtImage As DataTable
        Dim dtAllVehicles As DataTable
    End Structure
    Structure III_SavedData
        Dim dtVehicles As DataTable
    End Structure
    Structure III_ClipBoard
        Dim CarData As III_Car
    End Structure
    Structure III_Car
        Dim ID As String
        Dim Flags As String
        Dim Design As III_Car_Design
        Dim Traction As III_Car_Traction
        Dim Engine As III_Car_Engine
        Dim Brakes As III_Car_Brakes
        Dim Suspension As III_Car_Suspension
        Dim Misc As III_Car_Misc
    End Structure
    Structure III_Car_Design
        Dim Owner As String
        Dim Mass As String
        Dim PercentSubmerged As String
        Dim SeatOffsetDistance As String
        Dim DimX As String
        Dim DimY As String
        Dim DimZ As String
        Dim MassX As String
        Dim MassY As String
        Dim MassZ As String
    End Structure
    Structure III_Car_Traction
        Dim Owner As String
        Dim TractionMultiplier As String
        Dim TractionLoss As String
        Dim TractionBias As String
        Dim SteeringLock As String
    End Structure
    Structure III_Car_Engine
        Dim Owner As String
        Dim Gears As String
        Dim MaximumVelocity As String
        Dim EngineAcceleration As String
        Dim DriveType As String
        Dim EngineType As String
    End Structure
    Structure III_Car_Brakes
        Dim Owner As String
        Dim BrakeDeceleration As String
        Dim BrakeBias As String
        Dim BrakeABS As Boolean
    End Structure
    ''' <summary>
    ''' Unlike the VC and SA suspension records, there is no SuspensionAntidiveMultiplier field, so
    ''' copying a suspension section from those games drops that value.
    ''' </summary>
    Structure III_Car_Suspension
        Dim Owner As String
        Dim SuspensionForceLevel As String
        Dim SuspensionDampingLevel As String
        Dim SuspensionUpperLimit As String
        Dim SuspensionLowerLimit As String
        Dim SuspensionBias As String
    End Structure
    Structure III_Car_Misc
        Dim Owner As String
        Dim CollisionDamageMultiplier As String
        Dim MonetaryValue As String
        Dim FrontLights As String
        Dim RearLights As String
    End Structure
#End Region

#Region "Misc Optional Runtime GTA Startup Programs"
    ''' <summary>
    ''' Holds one table per game, so startup programs for one game are kept apart from those of the
    ''' others.
    ''' </summary>
    Structure GTA_StartupData
        Dim dtStartupPrograms_III As DataTable
        Dim dtStartupPrograms_VC As DataTable
        Dim dtStartupPrograms_SA As DataTable
    End Structure
#End Region

    'Default data
    Public xS As Application_Settings
    Public xO As Application_Options
    Public xD As Application_Data
    ''' <summary>
    ''' These flags are all False until something sets them.
    ''' </summary>
    Public pbSaveAs, pbConvertDatabase, pbCancelOpen, pbCancelSave As Boolean
    ''' <summary>
    ''' Nothing until a process is assigned to it.
    ''' </summary>
    Public procLog As Diagnostics.Process

End Module
