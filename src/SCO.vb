''' <summary>
''' Marked serializable so instances can go through .NET serialization. Binary formatters record the
''' private fields below by name, so renaming or retyping them can stop previously serialized data
''' from loading.
''' </summary>
<Serializable()> _
Public Class SCO
#Region "Private Variables"
    ''' <summary>
    ''' All text fields start as Nothing, and their setters store whatever they are given without
    ''' trimming or checks, so readers must handle Nothing and empty strings.
    ''' </summary>
    Private mHref As String
    Private mTitle As String
    Private mDataFromLMS As String
    Private mParameters As String
    ''' <summary>
    ''' Kept as text rather than a number, and nothing here parses it or checks its range.
    ''' </summary>
    Private mPassingScore As String
    Private mTimeLimitAction As String
    Private mActivityId As String

    ''' <summary>
    ''' Starts at 0. The setter accepts any integer, including negative values.
    ''' </summary>
    Private mCurrentIndex As Integer = 0
#End Region

#Region "Public Properties"

    ''' <summary>
    ''' Holds the Activity Id
    ''' </summary>
    ''' <value>The activity id</value>
    ''' <returns>Returns The Activity Id</returns>
    Public Property ActivityId() As String
        Get
            Return mActivityId
        End Get
        Set(ByVal value As String)
            mActivityId = value
        End Set
    End Property

    ''' <summary>
    ''' Holds the Href
    ''' </summary>
    ''' <value>The activity href</value>
    ''' <returns>Returns the Href</returns>
    Public Property Href() As String
        Get
            Return mHref
        End Get
        Set(ByVal value As String)
            mHref = value
        End Set
    End Property

    ''' <summary>
    ''' Holds the Title
    ''' </summary>
    ''' <value>The activity title</value>
    ''' <returns>Returns the Title</returns>
    Public Property Title() As String
        Get
            Return mTitle
        End Get
        Set(ByVal value As String)
            mTitle = value
        End Set
    End Property

    ''' <summary>
    ''' Holds the Data From LMS
    ''' </summary>
    ''' <value>The Data From LMS</value>
    ''' <returns>Returns the Data From LMS</returns>
    Public Property DataFromLMS() As String
        Get
            Return mDataFromLMS
        End Get
        Set(ByVal value As String)
            mDataFromLMS = value
        End Set
    End Property

    ''' <summary>
    ''' Holds the parameters associated with this SCO
    ''' </summary>
    ''' <value>The Parameters</value>
    ''' <returns>Returns the Parameters</returns>
    Public Property Parameters() As String
        Get
            Return mParameters
        End Get
        Set(ByVal value As String)
            mParameters = value
        End Set
    End Property

    ''' <summary>
    ''' Holds the PassingScore associated with this SCO
    ''' </summary>
    ''' <value>The Passing Score</value>
    ''' <returns>Returns the PassingScore</returns>
    Public Property PassingScore() As String
        Get
            Return mPassingScore
        End Get
        Set(ByVal value As String)
            mPassingScore = value
        End Set
    End Property

    ''' <summary>
    ''' Holds the TimeLimitAction associated with this SCO
    ''' </summary>
    ''' <value>The Time Limit Action</value>
    ''' <returns>Returns the Time Limit Action</returns>
    Public Property TimeLimitAction() As String
        Get
            Return mTimeLimitAction
        End Get
        Set(ByVal value As String)
            mTimeLimitAction = value
        End Set
    End Property

    ''' <summary>
    ''' Holds the CurrentIndex
    ''' </summary>
    ''' <value>The current index</value>
    ''' <returns>Returns the CurrentIndex for this object</returns>
    Public Property CurrentIndex() As Integer
        Get
            Return mCurrentIndex
        End Get
        Set(ByVal value As Integer)
            mCurrentIndex = value
        End Set
    End Property
#End Region

#Region "Constructor"
    ''' <summary>
    ''' Initializes a new instance of the <see cref="SCO" /> class.
    ''' </summary>
    Public Sub New()

    End Sub
#End Region

End Class
