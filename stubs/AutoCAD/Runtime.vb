' Stand-in for the AutoCAD .NET API (Autodesk.AutoCAD.Runtime): the CAD host is not rebuilt, so this plain
' replacement holds only the types and members that the add-ins 002 and 010 call.
Namespace Autodesk.AutoCAD.Runtime

    ''' <summary>Marks a method that LISP calls by name; the host finds it by this attribute.</summary>
    <AttributeUsage(AttributeTargets.Method, AllowMultiple:=True)>
    Public NotInheritable Class LispFunctionAttribute
        Inherits Attribute
        Public ReadOnly Property GlobalName As String
        Public Sub New(globalName As String)
            Me.GlobalName = globalName
        End Sub
    End Class

    <Flags>
    Public Enum CommandFlags
        Modal = 0
        Transparent = 1
        UsePickSet = 2
        Redraw = 4
        Session = &H200000
    End Enum

    ''' <summary>Marks a method that runs as a command of the given name.</summary>
    <AttributeUsage(AttributeTargets.Method, AllowMultiple:=True)>
    Public NotInheritable Class CommandMethodAttribute
        Inherits Attribute
        Public ReadOnly Property GlobalName As String
        Public ReadOnly Property Flags As CommandFlags
        Public Sub New(globalName As String)
            Me.GlobalName = globalName
        End Sub
        Public Sub New(globalName As String, flags As CommandFlags)
            Me.GlobalName = globalName
            Me.Flags = flags
        End Sub
    End Class

    ''' <summary>Type codes of the values LISP and .NET exchange (the public result-buffer codes).</summary>
    Public Enum LispDataType
        None = 5000
        [Double] = 5001
        Point2d = 5002
        Int16 = 5003
        Angle = 5004
        Text = 5005
        ObjectId = 5006
        SelectionSet = 5007
        Orientation = 5008
        Point3d = 5009
        Int32 = 5010
        Void = 5014
        ListBegin = 5016
        ListEnd = 5017
        DottedPair = 5018
        Nil = 5019
        DxfCode = 5020
        T_atom = 5021
    End Enum

    Public Interface IExtensionApplication
        Sub Initialize()
        Sub Terminate()
    End Interface

    ''' <summary>An error the host raises (what a catch of Runtime.Exception meets).</summary>
    Public Class Exception
        Inherits System.Exception
        Public Sub New(message As String)
            MyBase.New(message)
            Me.Source = "AutoCADStandIn"
        End Sub
    End Class

    ''' <summary>Base of the host's objects that wrap a native one. Two wrappers are equal when they are one object.</summary>
    Public MustInherit Class DisposableWrapper
        Implements IDisposable

        Public ReadOnly Property IsDisposed As Boolean

        Public Sub Dispose() Implements IDisposable.Dispose
            If Not IsDisposed Then
                _IsDisposed = True
                DeleteUnmanagedObject()
            End If
        End Sub

        Protected Overridable Sub DeleteUnmanagedObject()
        End Sub

        Public Shared Operator =(a As DisposableWrapper, b As DisposableWrapper) As Boolean
            Return Object.ReferenceEquals(a, b)
        End Operator

        Public Shared Operator <>(a As DisposableWrapper, b As DisposableWrapper) As Boolean
            Return Not Object.ReferenceEquals(a, b)
        End Operator
    End Class

    ''' <summary>The class of a host object, one per .NET type.</summary>
    Public NotInheritable Class RXClass
        Private Shared ReadOnly clases As New Dictionary(Of Type, RXClass)
        Public ReadOnly Property Name As String
        Public ReadOnly Property Tipo As Type

        Private Sub New(t As Type)
            Tipo = t
            Name = "AcDb" & t.Name
        End Sub

        Friend Shared Function Para(t As Type) As RXClass
            SyncLock clases
                Dim c As RXClass = Nothing
                If Not clases.TryGetValue(t, c) Then
                    c = New RXClass(t)
                    clases.Add(t, c)
                End If
                Return c
            End SyncLock
        End Function

        ''' <summary>True when an object of type t is of this class or derives from it.</summary>
        Public Function IsAssignableFrom(t As Type) As Boolean
            Return Tipo.IsAssignableFrom(t)
        End Function
    End Class

    Public MustInherit Class RXObject
        Inherits DisposableWrapper

        Public Shared Function GetClass(t As Type) As RXClass
            Return RXClass.Para(t)
        End Function

        ''' <summary>Copies the values of another object of the same kind (each kind copies its own fields).</summary>
        Public Overridable Sub CopyFrom(other As RXObject)
        End Sub
    End Class

    ''' <summary>The host's progress meter: here each step is written to the console.</summary>
    Public Class ProgressMeter
        Inherits DisposableWrapper

        Private limite As Integer
        Private paso As Integer
        Private texto As String

        Public Sub Start(displayString As String)
            texto = displayString
            paso = 0
            Console.WriteLine("[progreso] " & texto)
        End Sub

        Public Sub SetLimit(max As Integer)
            limite = max
        End Sub

        Public Sub MeterProgress()
            paso += 1
            Console.WriteLine("[progreso] " & texto & " " & paso & "/" & limite)
        End Sub

        Public Sub [Stop]()
            Console.WriteLine("[progreso] " & texto & " fin")
        End Sub
    End Class

End Namespace
