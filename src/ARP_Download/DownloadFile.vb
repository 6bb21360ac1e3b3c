' Describes one file to fetch and install: source URI, target file name, directory and
' subdirectory, whether it is zipped, separate overwrite flags for installation and update, a
' connection timeout and a recommended user-right value. The constructor fixes all of these, and
' the Get properties expose them read-only. The result of a download is recorded later on the same
' object through the SetState_Successfull, State_DownloadTime and ErrorMessage setters, so code
' that holds the object can read success, time and error text back from it.
Namespace ARP_Download
Public Class DownloadFile

    Private xSourceURI As System.Uri
    Private xTargetFileName As String = String.Empty
    Private xTargetDirectory As String = String.Empty
    Private xTargetSubDirectory As String = String.Empty

    Private xZipped As Boolean = False

    Private xOverwriteTarget_Installation As Boolean = True
    Private xOverwriteTarget_Update As Boolean = True

    ''' <summary>
    ''' Result state starts as not successful. The constructor does not touch it, and only
    ''' SetState_Successfull changes it.
    ''' </summary>
    Private xState_Successfull As Boolean = False
    ''' <summary>
    ''' Until State_DownloadTime is set, this keeps the Date default, Date.MinValue.
    ''' </summary>
    Private xState_DownloadTime As Date

    ''' <summary>
    ''' The 5000 initializer never survives, because the only constructor assigns yConnectionTimeOut
    ''' over it. The same holds for the defaults of the other configuration fields.
    ''' </summary>
    Private xConnectionTimeOut As Integer = 5000

    ''' <summary>
    ''' Empty means no error has been recorded. The ErrorMessage property reads and writes it, while
    ''' GetErrorMessage only reads it.
    ''' </summary>
    Private xErrorMessage As String = String.Empty
    Private xUserRight_Recommended As Integer = 0

    Friend ReadOnly Property GetSourceURI() As System.Uri
        Get
            Return xSourceURI
        End Get
    End Property
    Friend ReadOnly Property GetTargetFileName() As String
        Get
            Return xTargetFileName
        End Get
    End Property
    Friend ReadOnly Property GetTargetDirectory() As String
        Get
            Return xTargetDirectory
        End Get
    End Property
    Friend ReadOnly Property GetTargetSubDirectory() As String
        Get
            Return xTargetSubDirectory
        End Get
    End Property
    Friend ReadOnly Property GetZipped() As Boolean
        Get
            Return xZipped
        End Get
    End Property

    Friend ReadOnly Property GetOverwriteTarget_Installation() As Boolean
        Get
            Return xOverwriteTarget_Installation
        End Get
    End Property
    Friend ReadOnly Property GetOverwriteTarget_Update() As Boolean
        Get
            Return xOverwriteTarget_Update
        End Get
    End Property

    Friend ReadOnly Property GetState_Successfull() As Boolean
        Get
            Return xState_Successfull
        End Get
    End Property
    Friend ReadOnly Property GetState_DownloadTime() As Date
        Get
            Return xState_DownloadTime
        End Get
    End Property
    Friend ReadOnly Property GetConnectionTimeOut() As Integer
        Get
            Return xConnectionTimeOut
        End Get
    End Property
    Friend ReadOnly Property GetErrorMessage() As String
        Get
            Return xErrorMessage
        End Get
    End Property
    Friend ReadOnly Property GetUserRight_Recommended() As Integer
        Get
            Return xUserRight_Recommended
        End Get
    End Property
    

    'Setter
    Friend Property ErrorMessage() As String
        Get
            Return xErrorMessage
        End Get
        Set(ByVal value As String)
            xErrorMessage = value
        End Set
    End Property

    'Setter:
    Friend WriteOnly Property SetState_Successfull() As Boolean
        Set(ByVal value As Boolean)
            xState_Successfull = value
        End Set
    End Property
    Friend WriteOnly Property State_DownloadTime() As Date
        Set(ByVal value As Date)
            xState_DownloadTime = value
        End Set
    End Property

    ''' <summary>
    ''' No argument is checked, so a Nothing URI, empty names or any timeout value are stored
    ''' exactly as passed.
    ''' </summary>
    Public Sub New(ByVal ySourceURI As System.Uri, ByVal yTargetFileName As String, ByVal yTargetDirectory As String, ByVal yTargetSubDirectory As String, ByVal yZipped As Boolean, ByVal yOverwriteTarget_Installation As Boolean, ByVal yOverwriteTarget_Update As Boolean, ByVal yConnectionTimeOut As Integer, ByVal yUserRight_Recommended As Integer)

        xSourceURI = ySourceURI
        xTargetFileName = yTargetFileName
        xTargetSubDirectory = yTargetSubDirectory
        xTargetDirectory = yTargetDirectory
        xZipped = yZipped
        xOverwriteTarget_Installation = yOverwriteTarget_Installation
        xOverwriteTarget_Update = yOverwriteTarget_Update
        xConnectionTimeOut = yConnectionTimeOut
        xUserRight_Recommended = yUserRight_Recommended

    End Sub


End Class
End Namespace
