''' <summary>
''' Holds the program's shared vocabulary as compile-time Const values, nested classes of related
''' constants, and enumerations, with no methods and no behaviour of its own. Callers reach
''' everything through the class name, for example Enums.JobStatus.WIP or
''' Enums.NewJobConsts.DivisionID. The string constants are composite format templates whose
''' numbered placeholders the caller fills in argument order. Most enums give every member an
''' explicit number, so moving a line changes nothing, while changing a number changes which member
''' an existing number maps to. Const values are copied into code that uses them when that code is
''' compiled, so another assembly keeps an old value until it is rebuilt. The one piece of mutable
''' shared state is the JobListConsts.Fields array.
''' </summary>
Public Class Enums
    'General Enums
    Public Const JALVIRENCompanyID As Integer = 29
    ''' <summary>
    ''' Company and client identifiers are plain Integer constants rather than members of an enum,
    ''' so they compare with any Integer, and no type check stops a company ID from being compared
    ''' with a client ID.
    ''' </summary>
    Public Const WELROTIACompanyID As Integer = 8
    Public Const JALVIRENCompanySYNOTIA_ID As Integer = 27
    Public Const JALVIRENCompanyDRATERIO_ID As Integer = 49
    Public Const JALREBEX_Client As Integer = 314
    Public Const JALREBEXTrades_Client As Integer = 2819
    Public Const BRARETRA_Client As Integer = 1827
    Public Const DRATERIO_Client As Integer = 2677
    Public Const SolvatraHome_Client As Integer = 2949
    Public Const Brinotia_Client As Integer = 3355
    Public Const EHADirect_Client As Integer = 278
    Public Const EHADirectSYNOTIA_Client As Integer = 1439
    Public Const EHADirectJALREBEX_Client As Integer = 1440
    Public Const EHADirectBRARETRA_Client As Integer = 1828
    Public Const EHADirectDRATERIO_Client As Integer = 3042
    Public Const WeldaTo_Client As Integer = 1373
    Public Const SYNOTIA_Client As Integer = 1140
    Public Const BrileZa_Client As Integer = 2710
    Public Const ZenmeMex_Client As Integer = 2711
    Public Const TalviTia_Client As Integer = 2721
    Public Const NORDETRA_Client As Integer = 3052
    Public Const FenviRixInsuranceServices_Client As Integer = 1459
    ''' <summary>
    ''' Holds 5, the same number as ScheduledJobPaymentType.RCTI below, but the two are separate
    ''' declarations, so editing one does not move the other and comparisons between them would then
    ''' stop matching.
    ''' </summary>
    Public Const RCTI_PaymentTypeID As Integer = 5

    'SYSTEM NOTE VARIABLES
    Public Const SystemUserName As String = "System"
    ''' <summary>
    ''' Fixed text for an absent value; it is a real non-empty string, so it fills a placeholder in
    ''' the note templates below like any other value.
    ''' </summary>
    Public Const NoValue As String = "no value"
    ''' <summary>
    ''' Three placeholders, field name first; formatting with Phone, 111 and 222 gives 'Phone
    ''' Changed From 111 To 222'.
    ''' </summary>
    Public Const VendorAuditNote As String = "{0} Changed From {1} To {2}"
    ''' <summary>
    ''' Four placeholders: who, which field, old value, new value. Formatting with System, ETA, 9:00
    ''' and 10:00 gives 'System changed ETA from 9:00 to 10:00.', trailing full stop included.
    ''' </summary>
    Public Const JobDetailsNoteText As String = "{0} changed {1} from {2} to {3}."
    ''' <summary>
    ''' Two placeholders, user then attachment; with System and report.pdf it reads 'System deleted
    ''' attachment report.pdf'.
    ''' </summary>
    Public Const DeleteAttachmentNoteTest As String = "{0} deleted attachment {1}"

    'WEB ADDRESS VARIABLES
    Public Const EasyBuildJobURL As String = "http://easybuild.example/Job/JobDetails.aspx?ID={0}"
    ''' <summary>
    ''' Same page and query shape as EasyBuildJobURL, with the job ID in {0}; the two constants
    ''' differ only in host name.
    ''' </summary>
    Public Const EasyBuildTestURL As String = "http://easybuildtest.example/Job/JobDetails.aspx?ID={0}"

    'JOB CANCEL
    Public Const CancelJcCode As String = "CANCEL"

    ''' <summary>
    ''' Inside a VB string literal a doubled quote stands for one quote character, so the value
    ''' holds color="red" in the markup. Because the value is HTML, writing it through HTML encoding
    ''' would show the tags as literal text.
    ''' </summary>
    Public Const NoAccessMessage As String = "<font color=""red""><b>You do not have access to view this page! Please see IT.<b></font>"

    'Vendor KPI Tracking trend buffer
    Public Const VendorKPITrendBuffer As Integer = 10

    ''' <summary>
    ''' VendorArrivalTimeKPI and JALVIRENArrivalTimeKPI are both 61 but are separate constants, so
    ''' changing one leaves the other as it was.
    ''' </summary>
    Public Const VendorArrivalTimeKPI As Integer = 61
    Public Const JALVIRENArrivalTimeKPI As Integer = 61
    ''' <summary>
    ''' The three JALVIREN arrival thresholds rise 61, 91, 121, each 30 above the one before.
    ''' </summary>
    Public Const JALVIRENSecondArrivalTimeKPI As Integer = 91
    Public Const JALVIRENThirdArrivalTimeKPI As Integer = 121
    Public Const JALVIRENDispatchTimeKPI As Integer = 2


    ''' <summary>
    ''' 'EHFRP' begins with 'EHFR', so only an exact comparison tells the two codes apart; a prefix
    ''' test for the first code also accepts the second.
    ''' </summary>
    Public Const VendorCompletionCodeKPI As String = "EHFR"
    Public Const VendorCompletionCodePartsKPI As String = "EHFRP"

    Public Const FollowUpCallAttemptThreshold As Integer = 2

    ''' <summary>
    ''' Has no placeholders, so it can be used as it stands without formatting.
    ''' </summary>
    Public Const ETANotification As String = "Member updated with new ETA"


    Public Const JALREBEX_ClientProductName As String = "JALREBEX Emergency Home Assist"
    Public Const BRARETRA_ClientProductName As String = "Example Club Service"
    Public Const SYNOTIA_ClientProductName As String = "SYNOTIA Emergency Home Assist"

    Public Const JALVIREN_ProductName As String = "Example Repair Network"

    Public Const QuotedWorksQuoteHoursMax As Integer = 49

    ''' <summary>
    ''' There are no explicit values, so None is 0, JALREBEX is 1 and Salesforce is 2. Adding a
    ''' member anywhere but the end renumbers every member after it, and an unset variable of this
    ''' type reads as None.
    ''' </summary>
    Public Enum ExternalInterfaceType
        None
        JALREBEX
        Salesforce
    End Enum

    Public Class NewJobConsts
        ' LANTEVIA settings for EHA jobs.
        Public Const DivisionID As Integer = 7
        ''' <summary>
        ''' Status 6 goes with the EHA settings, while StatusID_Registered for other companies is 1,
        ''' which is also the number of Status_EHA_WIP, so these status constants cannot be swapped
        ''' by name or meaning alone.
        ''' </summary>
        Public Const StatusID As Integer = 6  'Registered status
        Public Const ScopeID As Integer = 32 'EHA Scope
        Public Const ProductTypeID As Integer = 2
        Public Const CoverTypeID As Integer = 3
        Public Const BuildingTypeID As Integer = 4
        Public Const ExcessStatusID As Integer = 2 'EXCESS REQUIRED
        Public Const ExcessAmount As Integer = 0
        Public Const ManagerID As Integer = 801
        Public Const ScheduledCoodinator As Integer = 1073
        Public Const CountryID As Integer = 1
        Public Const CoOrdinatorID As Integer = 0
        Public Const EstimatorID As Integer = 0
        Public Const EstimatorAdminID As Integer = 0
        Public Const OpportunityOwnerID As Integer = 0
        Public Const SupervisorID_JALREBEX = 494
        Public Const SupervisorID_EHADirect = 515
        Public Const SupervisorID_JALVIREN = 1077
        Public Const InheritedFromID As Integer = 0
        ''' <summary>
        ''' This is the same number as SupervisorID_JALVIREN (1077), but the two are declared
        ''' separately, so changing one leaves the other as it was.
        ''' </summary>
        Public Const AddedByDefault As Integer = 1077
        Public Const InsuranceContactID As Integer = 842
        Public Const QuotedRange As Integer = 0
        Public Const TurnoverDay As Integer = 0
        Public Const KeyContact As Integer = 1
        Public Const TypeID As Integer = 13

        'Status IDs
        Public Const Status_EHA_WIP As Integer = 1

        'LANTEVIA settings for other companies.  Company specific SP needed to over ride
        Public Const StatusID_Registered As Integer = 1   'New status
        ' Note Template
        Public Const NoteText As String = "Job created on {0} at {1} by {2}. Description: {3}"
    End Class

    ''' <summary>
    ''' Declares 0 as NotSet, so a variable of this type that was never assigned reads as NotSet
    ''' rather than as a number outside the enum.
    ''' </summary>
    Public Enum ScheduledJobEmergencyTypeID
        NotSet = 0
        Emergency = 1
        NotEmergency = 2
    End Enum

    Public Class ScheduledJobConsts
        ' Note for copy
        Public Const CompleteOriginalJobNote As String = "A new scheduled works job, {0}, has been created for this job to manage the indicated recommendations"

        ' Note for new job
        Public Const CreateNewBasedOnJobNote As String = "Scheduled Direct Works job based upon {0}"

        ' Note for copy of job
        Public Const CreateNewCopyJobNote As String = "Scheduled job to manage recommendations from job {0}"

        ' Email for quote request notifications
        Public Const RequestQuoteEmailSubject As String = "QUOTE - {0} - {1} - {2}"
        ''' <summary>
        ''' Single-placeholder subject: with J100 it gives 'QUOTE - J100', against three
        ''' dash-separated parts for RequestQuoteEmailSubject.
        ''' </summary>
        Public Const RequestQuoteEmailSubjectFailover As String = "QUOTE - {0}"
        'String format: Vendor, then address
        Public Const RequestQuoteEmailTemplate As String = "Hi {0}," + vbCrLf + vbCrLf + "Please provide quotation for follow on work at {1}" + vbCrLf + vbCrLf + "Job: {2}" + vbCrLf + "Job Type: {3}" + vbCrLf + "Recommendations: {4}" + vbCrLf + vbCrLf + "Thanks"


        'Email for customer contact
        Public Const CustomerEmailSubject As String = "{0} - {1}"


        'Change event
        Public Const NoteDataChange As String = "Changed {0} from {1} to {2}{3}"
        ''' <summary>
        ''' Starts with a space so it can fill the {3} slot of NoteDataChange directly: formatting
        ''' that template with Price, 100, 120 and this suffix gives 'Changed Price from 100 to 120
        ''' by acceptance of quote'.
        ''' </summary>
        Public Const NoteQuoteAcceptedSuffix As String = " by acceptance of quote"
    End Class

    ''' <summary>
    ''' Numbering starts at 1, so an unassigned variable of this type holds 0, which matches no
    ''' member; the same holds for every enum below whose lowest value is above 0.
    ''' </summary>
    Public Enum HomeScheduledPriceType
        FixedPrice = 1
        HourlyRate = 2
        SiteAssessment = 3
    End Enum

    Public Enum EHAEvent
        EnrouteFirstMessageToMember = 1
        EnrouteFollowUpMessageToMember = 2
        EnrouteMessageToContractor = 3
        ETAChanged = 4
        ManualMessageNotification = 5
        EnrouteMessageToCustomer = 6
        ConfirmBookingEmailToCustomer = 7
        ScheduleBookingEmailToCustomer = 8
        ScheduleBookingSMSToCustomer = 9
        ReminderBookingSMSToCustomer = 10
    End Enum

    ''' <summary>
    ''' Values run 36 to 39. An Integer cast to this type keeps its number even when it names no
    ''' member, and Enum.IsDefined tells whether it does.
    ''' </summary>
    Public Enum CommunicationTask
        scheduledJobConfirmBooking = 36
        ScheduledJobEmail = 37
        ScheduledJobSMS = 38
        ReminderJobSMS = 39
    End Enum

    Public Class SMSConsts
        ''' <summary>
        ''' Five placeholders on four lines joined by vbCrLf, with a full stop after {1}. Formatting
        ''' with A, B, C, 42 and D yields 'A', 'B.', 'C - Job No 42' and 'D' on consecutive lines.
        ''' </summary>
        Public Const Notification As String = "{0}" + vbCrLf + "{1}." + vbCrLf + "{2} - Job No {3}" + vbCrLf + "{4}"
        ''' <summary>
        ''' CallerName starts with ' - ', and Phone and ETA each end with vbCrLf, so each formatted
        ''' piece can be joined onto the text before it without adding separators.
        ''' </summary>
        Public Const CallerName As String = " - {0}"
        Public Const Phone As String = "PH - {0}" + vbCrLf
        Public Const ETA As String = "ETA - {0}" + vbCrLf
        Public Const JALVIRENContact As String = "JALVIREN Contact - 1300 555 010"
        Public Const DoNotReply As String = "-DO NOT REPLY-"
    End Class

    Public Class EmailConsts
        ''' <summary>
        ''' The plain-text and HTML price emails take the same seven placeholders: the job number,
        ''' then the credited amount and its two parts, then the new invoice amount and its two
        ''' parts. Line breaks are vbCrLf in one and &lt;br /&gt; in the other, so a wording change
        ''' has to be made in both to keep them alike.
        ''' </summary>
        Public Const PriceEmailText As String = "A JALVIREN Job price has been modified.  Please follow these steps to update EasyBuild" + vbCrLf + vbCrLf + "Job Number " + vbTab + "{0}" + vbCrLf + vbCrLf + "Step 1" + vbCrLf + "Credit Invoice in EasyBuild for {1} (excl GST) - (comprised of Job Amount: {2}, Material Spend: {3} )" + vbCrLf + vbCrLf + "Step 2" + vbCrLf + "Raise new invoice for {4} (excl GST) - (comprised of Job Amount: {5}, Material Spend: {6} )" + vbCrLf
        ''' <summary>
        ''' The vbTab stays in the string, but HTML rendering collapses it and the spaces around it
        ''' into one space.
        ''' </summary>
        Public Const PriceEmailHTML As String = "A JALVIREN Job price has been modified.  Please follow these steps to update EasyBuild <br /><br />Job Number " + vbTab + "{0}<br /><br />Step 1 <br />Credit Invoice in EasyBuild for {1} (excl GST) - (comprised of Job Amount: {2}, Material Spend: {3} )<br /><br />Step 2 <br />Raise new invoice for {4} (excl GST) - (comprised of Job Amount: {5}, Material Spend: {6})<br />"
    End Class

    Public Class PaymentsConsts
        'Notes
        Public Const PaymentReceivedNote As String = "Credit Card Payment accepted. Receipt No: {0}"
    End Class

    Public Class ReallocateTradeConsts
        'Reallocate trade notes
        Public Const ReallocateTradeNoteText As String = "Job created via re-allocate trade process. Parent job: {0}"
        ''' <summary>
        ''' 'Reallocate' and NewJCCode 'REALLOC' are different strings, not two spellings of one
        ''' code, and VB's default binary string comparison is also case-sensitive.
        ''' </summary>
        Public Const ReallocateJC_Code As String = "Reallocate"

        ' New job status completion code
        Public Const NewJCCode As String = "REALLOC"

        'New note for original job
        Public Const ReallocationNoteText As String = "Job re-allocated to a different trade. Re-allocation Job: {0}"

        'Note on completing original job
        Public Const CompleteOriginalJobNote As String = "Re-allocated trade job. This job was automatically completed when the re-allocation job {0} was completed. Reallocation job completion code {1}"

        'Note on completing reallocation job
        Public Const CompleteReallocationJobNote As String = "Re-allocation job - {0} of parent job {1}."
    End Class

    ''' <summary>
    ''' Numbered 0 to 13 with no gaps, the pattern of zero-based positions. JobID is 0 here, while
    ''' JobListColumns puts Selector at 0 and JobID at 1, so the two enums cannot be exchanged.
    ''' </summary>
    Public Enum ScheduledJobListColumns
        JobID = 0
        Job_No = 1
        Appointment = 2
        Registered = 3
        QuoteRequested = 4
        QuoteReceived = 5
        QuoteProvided = 6
        Caller = 7
        StateID = 8
        Status = 9
        Contractor = 10
        Quote = 11
        Scope = 12
        NextStatus = 13
    End Enum

    ''' <summary>
    ''' HourlyRate is 7 here but 2 in HomeScheduledPriceType, and HomeScheduledService is 9 here but
    ''' 4 in ScheduledJobPriceType, so converting between these enums has to go by member, not by
    ''' number.
    ''' </summary>
    Public Enum ScheduledJobScopeType
        GeneralWorks = 1
        DrainageBloackageClear = 2
        HeatingCooling = 3
        Cooling = 4
        EvapCooling = 5
        LandlordGeneralWorks = 6
        HourlyRate = 7
        SetPriceProduct = 8
        HomeScheduledService = 9
        ScheduledEHA = 10
    End Enum

    Public Enum ScheduledJobPriceType
        VendorQuote = 1
        TimeAndMaterials = 2
        SetPrice = 3
        HomeScheduledService = 4
    End Enum

    Public Enum ScheduledJobPaymentType
        Cash = 1
        Cheque = 2
        EFT = 3
        CreditCard = 4
        RCTI = 5
        ClientProduct = 6
    End Enum

    ''' <summary>
    ''' In the SQL templates, {0} takes the select list, {1} a join such as SearchSQL and {2} the
    ''' filter. With jv.Job_No, SearchSQL and WHERE jv.StatusID = 1, the result is 'SELECT jv.Job_No
    ''' FROM vw_EHAJobList jv INNER JOIN (...) AS Results ON Results.EBID = jv.JobID WHERE
    ''' jv.StatusID = 1'.
    ''' </summary>
    Public Class JobListConsts
        'The Select statements need to be appended with any filtering required
        Public Const JobListSQL As String = "SELECT {0} FROM vw_EHAJobList jv {1} {2}"

        ''' <summary>
        ''' Same shape and alias as JobListSQL, over the held view, so SearchSQL, which joins on
        ''' jv.JobID, fits either template; renaming the alias in a template without changing
        ''' jobViewAlias breaks that join.
        ''' </summary>
        Public Const JobListHeldSQL As String = "SELECT {0} FROM vw_EHAJobListHeld jv {1} {2}"
        'Note this code needs to match that in the view
        Public Const jobViewAlias As String = "jv"

        ''' <summary>
        ''' Builds one FieldSearch string per job from six columns joined by spaces. Each column
        ''' goes through ISNULL because in SQL Server adding NULL to a string gives NULL by default,
        ''' which would blank the whole value. The LEFT JOIN keeps jobs that have no JobDetails row,
        ''' so job A1 with caller Smith and no project reads 'A1  Smith ...' with a double space.
        ''' The trailing space keeps the text apart from the {2} text that follows.
        ''' </summary>
        Public Const SearchSQL As String = "INNER JOIN (SELECT j.EasyBuildID AS EBID, ISNULL(j.job_no,'') + ' ' + ISNULL(jd.ProjectID,'') + ' ' + ISNULL(j.CallerName,'') + ' ' + ISNULL(j.address,'') + ' ' + ISNULL(j.suburb,'') + ' ' + ISNULL(j.Member_No,'') AS FieldSearch FROM EHAJobView j LEFT JOIN JobDetails jd ON jd.ID = j.EasyBuildID) AS Results ON Results.EBID = jv.JobID "

        ''' <summary>
        ''' Placeholder {1} comes before {0} in the text, so the amount is the first argument and
        ''' the count the second: formatting with 150.00 and 3 gives '3 Jobs have been moved to
        ''' Completed with an Amount of $150.00'.
        ''' </summary>
        Public Const LostMessage As String = "{1} Jobs have been moved to Completed with an Amount of ${0}"

        ''' <summary>
        ''' A Shared field that is neither Const nor ReadOnly, so any code can replace the array or
        ''' change an element, and every user in the process then sees the change. [User] is
        ''' bracketed because USER is a reserved word in SQL Server.
        ''' </summary>
        Public Shared Fields As String() = {"AR_DateTime", "Address", "CallerName", "CallerPhone", "ClientCompanyID", "ClientCompanyName", "DP_DateTime", "DocumentationAttached", "ER_DateTime", "ETA", "EasyBuildID",
                                            "ID", "JC_Code", "JC_DateTime", "JA_DateTime", "JR_DateTime", "JRCVD_Date", "JRCVD_Time", "JobAmount", "JobType", "Job_No", "StateID", "StateName",
                                            "Status", "StatusType", "Suburb", "SuburbID", "SuburbName", "[User]", "UserPhone", "VendorName", "StatusID", "JobID", "TimezoneInfoID", "ProcessHeld", "EasyLinkInvoice"}
    End Class

    ''' <summary>
    ''' Search is 0, so an unassigned mode reads as Search. Numbers 1 to 10, 13 and 16 to 18 carry
    ''' the same names as in JobStatus, but 11 and 12 do not exist in JobStatus, so casting
    ''' ScheduledWIP or Calendar across gives a number that names no JobStatus member; 14 and 15 are
    ''' not list modes.
    ''' </summary>
    Public Enum JobListModes
        Search = 0
        WIP = 1
        Completed = 2
        Invoiced = 3
        Lost = 4
        Registered = 5
        AwaitingQuote = 6
        ReceivedQuote = 7
        ProvidedQuote = 8
        Scheduled = 9
        Arrived = 10
        ScheduledWIP = 11
        Calendar = 12
        Held = 13
        ActionRequired = 16
        TravelToSite = 17
        Cancelled = 18

        ''' <summary>
        ''' The two calendar views sit at 103 and 104, far above the other modes, so a range test
        ''' over 1 to 18 leaves them out.
        ''' </summary>
        CalendarByTimeslot = 103
        CalendarByDay = 104
    End Enum

    Public Enum JobListAutoRefresh
        StopIt = 1
        ResumeIt = 2
        StartIt = 3
    End Enum

    ''' <summary>
    ''' Numbered 0 to 14 with no gaps; StateID is 6 here but 8 in ScheduledJobListColumns.
    ''' </summary>
    Public Enum JobListColumns
        Selector = 0
        JobID = 1
        JobNo = 2
        CreateTime = 3
        CompleteTime = 4
        Caller = 5
        StateID = 6
        JobData = 7
        Contractor = 8
        HeldReason = 9
        Documents = 10
        SMS = 11
        NextStatus = 12
        Status = 13
        StatusType = 14
    End Enum

    Public Enum JobListControls
        Emergency = 1
        Scheduled = 2
        Calendar = 3
    End Enum

    ''' <summary>
    ''' Held jumps from 10 to 13, the same number as Held in JobStatus and JobListModes; 11 and 12
    ''' are not members.
    ''' </summary>
    Public Enum JobWIPStatus
        NewJob = 1
        Dispatch = 2
        Enroute = 3
        EnrouteSentTime = 4
        Accepted = 5
        Rejected = 6
        Investigated = 7
        Arrived = 8
        Cancel = 9
        Complete = 10
        Held = 13
    End Enum

    ''' <summary>
    ''' No member is 0, and 14 and 15 exist only here, not in JobListModes.
    ''' </summary>
    Public Enum JobStatus
        WIP = 1
        Completed = 2
        Invoiced = 3
        Lost = 4
        Registered = 5
        AwaitingQuote = 6
        ReceivedQuote = 7
        ProvidedQuote = 8
        Scheduled = 9
        Arrived = 10
        Held = 13
        EmergArrivedEasyLink = 14
        EmergArrivedIpad = 15
        ActionRequired = 16
        TravelToSite = 17
        Cancelled = 18
    End Enum


    ''' <summary>
    ''' Consecutive from 1 to 18, so a new source added at the end with 19 leaves earlier numbers as
    ''' they are.
    ''' </summary>
    Public Enum JobCreationSource
        JALREBEX_Pump = 1
        EasyLinkWizard = 2
        ReallocateTradeWizard = 3
        EasyLinkWizardCopy = 4
        EasyLinkCompleteAutoCreate = 5
        EasyLinkPlusCompleteAutoCreate = 6
        JobDetailsCopyJob = 7
        SYNOTIA_Triage = 8
        WebService_ClientJob = 9
        BRARETRA_Triage = 10
        User_Script_Completion = 11
        API_HomeScheduled = 12
        API_HomeScheduled_Reschedule = 13
        API_HomeEmergency_Simple = 14
        API_HomeEmergency_Product = 15
        API_HomeEmergency_EasyBuild = 16
        DRATERIO_Triage = 17
        Job_Template_Batch = 18
    End Enum


    Public Enum JobFeedbackType
        Positive = 1
        Negative = 2
        Neutral = 3
    End Enum


    Public Enum JobFeedbackStatus
        Registered = 1
        Investigating = 2
        FollowUp = 3
        Escalated = 4
        Resolved = 5
    End Enum

    Public Enum JobTypeAdminObject
        JobType = 1
        Group = 2
    End Enum

    Public Enum JobCompletionMaterialSpendType
        NoMaterials = 1
        LegacyMaterials = 2
        ClientPartsList = 3
    End Enum


    ''' <summary>
    ''' 2 is not a member, so casting 2 to this type yields a value that Enum.IsDefined rejects and
    ''' that ToString prints as 2.
    ''' </summary>
    Public Enum ExcelExportHandler
        ClientProducts = 1
        CRMMembers = 3
        JobInvoice = 4
        OnlineClickthrough = 5
        OnlineMemberSearch = 6
        CRMDashBoard = 7
        CRMForecastExpire = 8
        CRMForecastRenew = 9
        SuburbCategorisation = 10
        AllocationWorkbookDownload = 11
        AllocationWorkBookUpOrDown = 12
        AllocationWorkbookErrors = 13
    End Enum

    Public Enum ArchiveExportHandler
        JobImages = 1
    End Enum

    ''' <summary>
    ''' The five Error members form a block at 4 to 8; Cancelled follows at 9, after them rather
    ''' than beside Completed.
    ''' </summary>
    Public Enum JobCompletionState
        Completed = 1
        CompletedWithMaterials = 2
        ReAllocated = 3
        ErrorExternalInterface = 4
        ErrorSaveComplete = 5
        ErrorSaveOther = 6
        ErrorGeneral = 7
        ErrorScheduledSaveComplete = 8
        Cancelled = 9
    End Enum

    ''' <summary>
    ''' The generic, new-job and re-allocate wizards each have their own completion enum. Cancelled
    ''' is 3 in the first two but 2 in ReAllocateWizardCompletionState, where 3 is IsError, so a
    ''' number from one cannot be read as another.
    ''' </summary>
    Public Enum GenericWizardCompletionState
        FinishedSuccessfully = 1
        FinishedWithError = 2
        Cancelled = 3
        FatalError = 4
    End Enum


    Public Enum NewJobWizardCompletionState
        FinishJobCreated = 1
        FinishWithError = 2
        Cancelled = 3
    End Enum

    Public Enum ReAllocateWizardCompletionState
        ReAllocated = 1
        Cancelled = 2
        IsError = 3
    End Enum

    Public Enum JobCompleteUOWSaveMethod
        CompletionDataOnly = 1
        Completed = 2
    End Enum

    Public Enum MessageContactType
        SiteContact = 1
        Caller = 2
        Contractor = 3
    End Enum

    Public Enum MessageContactPreference
        MustUse = 1
        Prefer = 2
    End Enum

    ''' <summary>
    ''' Numbers 1 to 8 run consecutively; SetPriceProduct is 4 here but 8 in ScheduledJobScopeType.
    ''' </summary>
    Public Enum QuoteItemType
        OriginalCallout = 1
        Labour = 2
        Materials = 3
        SetPriceProduct = 4
        ContractorQuotedPrice = 5
        Admin = 6       ' AE-1693 
        ClientProduct = 7   'AE-2400
        Freeform = 8        'AE-2481
    End Enum

    Public Enum QuoteIntegrationSource
        Wizard = 1
        ''' <summary>
        ''' The square brackets escape the identifier, here and on [Add] below; the member is still
        ''' named Override, and ToString returns it without brackets.
        ''' </summary>
        [Override] = 2
        Variation = 3
        Service = 4
    End Enum


    Public Enum QuoteIntegrationMode
        [Add] = 1
        Revert = 2
        AddUnaccepted = 3   'AE-2026
    End Enum

    Public Enum QuoteGridMode
        Accepted = 1
        Declined = 2
    End Enum

    ''' <summary>
    ''' Australian states run 1 to 8, then New Zealand regions take 9 and 14 to 28; 10 to 13 are
    ''' unused, so casting 12 gives a value outside the enum.
    ''' </summary>
    Public Enum States
        Vic = 1
        NSW = 2
        Qld = 3
        WA = 4
        SA = 5
        NT = 6
        ACT = 7
        Tas = 8
        NZ_AUK = 9
        NZ_NTL = 14
        NZ_WKO = 15
        NZ_BOP = 16
        NZ_GIS = 17
        NZ_HKB = 18
        NZ_TKI = 19
        NZ_MWT = 20
        NZ_WGN = 21
        NZ_TAS = 22
        NZ_NSN = 23
        NZ_MBH = 24
        NZ_WTC = 25
        NZ_CAN = 26
        NZ_OTA = 27
        NZ_STL = 28
    End Enum

    Public Enum CRMDateSelection
        JoinDate = 1
        RenewDueDate = 2
        Either = 3
    End Enum

    Public Enum ClientFeeType
        NewSYNOTIAMember = 1
        NewEHAMember = 2
        JoinAtIncident = 3
        SankeyCallout = 4
        SankeyCalloutAH = 5
        SankeyCalloutPublicHol = 6
        MemberRecovery = 7
        MemberJOIRecovery = 8
        MemberCallCenterRecovery = 9
    End Enum


    Public Enum ClientProductType
        CompositeProducts = 1
        NamedServices = 2
        ApprovedParts = 3
        ServiceFees = 4
    End Enum


    Public Enum LostJobReasons
        UsedOwnContractor = 20
        JobCancelled = 22
        UnsuccessfulPrice = 36
        UnsuccessfulTimeframe = 37
        UnsuccessfulQuality = 38
        UnableToMeetRequirements = 39
        IncidentNotCovered = 50         ' Added for CSM17024
        ResolvedOverPhone = 51          ' Added for CSM17024
        JobDiscarded = 52               ' Added for CSM17024
        NoPayment = 53                  ' Added for CSM17024
    End Enum

    Public Enum KPIMode
        Job = 1
        Subscription = 2
        Renewal = 3
        RenewalForecast = 4
        RenewalSummary = 5
    End Enum

    Public Enum KPIWorkType
        Scheduled = 0
        Emergency = 1
    End Enum


    Public Enum Country
        Australia = 1
        NewZealand = 2
    End Enum


    ''' <summary>
    ''' 1, 4, 11 and 12 are not dropdown types. Every member has an explicit number, so adding one
    ''' moves no existing value.
    ''' </summary>
    Public Enum DropdownType
        ExistingInvoice = 2
        JobNotes = 3
        StreetType = 5
        Country = 6
        CountryState = 7
        CountryStateCity = 8
        CountryStateCitySuburb = 9
        Salutation = 10
        User = 13
        JobType = 14
        SuburbPostcodeByState = 15
        ClientCompany = 16
        JobTypeByClient = 17
        JobTypeGroup = 18
        CountryStateCitySuburbByState = 19
        SalutationByID = 20
        StreetTypeByID = 21
        JobTypeGroupByClient = 22
        AttachmentType = 23
        SuburbCategory = 24 'AE-1711
        CountryNoBlank = 25
        JobTypeGroupFiltered = 26       'AE-2070..V11
    End Enum

    Public Enum ContactType
        City = 1
        Suburb = 2
    End Enum

    Public Enum JobTriageSearchType
        MemberCentric = 1
        AddressCentric = 2
    End Enum

    Public Enum AllocationWorkbookStatus
        Downloaded = 1
        UploadedErrors = 2
        Uploaded = 3
        Integrated = 4
        NotForUpload = 5    'This is status mapped to an allocation where there is simply no need to send a request.
        AgeRejected = 6     'LANTEVIA.CumulusWorkOrders to be set to this where the allocation is to be rejected as too old.
        AllocationBooklet = 7
        Requested = 8
        Cancelled = 9
    End Enum

    Public Enum SearchOverrideType
        JALREBEXDodgySuburb = 1
    End Enum

    Public Enum JobCalendarDisplayMode          'AE-1755
        Calendar = 1
        JobList = 2
    End Enum

    ''' <summary>
    ''' Sources jump from 3 to 10 and then 15; the values between are not members.
    ''' </summary>
    Public Enum MemberSource
        CallScripter = 1
        PublicWebsite = 2
        InternalPortal = 3
        API = 10        'AE-2042
        EasyLink_UI = 15
    End Enum

    Public Enum MemberBillingAddressType
        BillingAddressCovered = 1
        BillingAddressNotCovered = 2
        NotBillingAddress = 3
    End Enum
    Public Enum TransactionGridMode
        Job = 1
        Search = 2
        DateRange = 3
    End Enum

    Public Enum MemberAddressOccupanceType   'AE-1343
        OwnerOccupied = 1
        Landlord = 2
        Rental = 3
    End Enum

    ''' <summary>
    ''' TransactionSuccessful is 0, so a response-code variable that was never set reads as a
    ''' successful transaction; the AVS and CSC enums below likewise put an exact match at 0.
    ''' </summary>
    Public Enum PaymentGatewayResponseCode
        TransactionSuccessful = 0
        TransactionDeclined = 1
        BankDeclined = 2
        NoBankReply = 3
        ExpiredCard = 4
        InsufficientFunds = 5
        ErrorCommunicatingBank = 6
        PaymentServerError = 7
        TransactionTypeNotSupported = 8
        BankDeclinedDoNotContact = 9
        TransactionAborted = 10
        TransactionDeclinedContactBank = 11
        TransactionCancelled = 12
        DeferredTransactionWaiting = 13
        ThreeDSecureAuthFailed = 14
        CSCVerificationFail = 15
        ShoppingTransactionLocked = 16
        CardholderNotEnrolledAuthScheme = 17
        TransactionBeingProcessed = 18
        TransactionNotProcessedRetryLimit = 19
        DuplicateSessionID = 20
        AddressVerificationFail = 21
        CSCFail = 22
        AddressAndCSCFail = 23
        UnableToDetermine = 24
    End Enum

    Public Enum PaymentGatewayAVSCode
        ExactMatchAddress9 = 0
        ExactMatchAddress5 = 1
        ServiceNotSupported = 2
        IssuerDoesNotParticipate = 3
        AddressMatchOnly = 4
        Postcode9MatchOnly = 5
        Postcode5MatchOnly = 6
        IssuerSystemUnavailable = 7
        AddressUnavailable = 8
        AddressNotProvided = 9
        AddressNotMatched = 10
        AVSNotRequested = 11
        UnableToDetermine = 12
    End Enum

    Public Enum PaymentGatewayCSCCode
        ExactCodeMatch = 0
        MerchantCSCNotPresent = 1
        CodeNotProcessed = 2
        CardIssuerNotRegistered = 3
        CodeInvalid = 4
        UnableToDetermine = 5
    End Enum

    ''' <summary>
    ''' Members are declared out of numeric order, with 8 before 6 and 5. Because every value is
    ''' explicit this changes nothing, and Enum.GetValues returns them sorted by value, not in
    ''' declaration order.
    ''' </summary>
    Public Enum Application
        EasyLink = 1
        EasyBuild = 2
        EasyBuildContractor = 3
        CustomerWebInterface = 4
        EasyService = 8
        SYNOTIAPortal = 6
        EasyBuildCRM = 5
        SubbyQuestionaire = 7
    End Enum


    Public Enum JobTrackingType
        JobDeclined = 1
        JobAllocated = 2
        JobManuallyAllocated = 3
        JobAllocationOpened = 4
        JobAllocationClosed = 5
        InspectionReportEmailed = 6
        JobRescheduleEvent = 7   'AE-1990
    End Enum

    Public Enum JobWorkType
        Emergency = 1
        Scheduled = 2
    End Enum
    'CSM-11034
    Public Enum JobRelationshipTypes
        ''' <summary>
        ''' Unknown is 0, so an unassigned relationship type reads as Unknown.
        ''' </summary>
        Unknown = 0
        ReAllocatedTrade = 1
        FollowOnScheduledWork = 2
        Reschedule = 3
        DelayedEHA = 4
    End Enum

    Public Enum MainMenuEventType
        NewJob = 1
        Triage = 2
    End Enum

    Public Enum PasswordStrength
        ''' <summary>
        ''' Values rise from 0 to 6 in declaration order, so comparing two strengths with &lt; or
        ''' &gt;= orders them by number, and an unset value reads as ReallyAwful.
        ''' </summary>
        ReallyAwful = 0
        Bad = 1
        GettingThere = 2
        OK = 3
        Good = 4
        Great = 5
        AsGoodAsItGets = 6
    End Enum

    ''' <summary>
    ''' Values jump from 20 to 71, so 21 to 70 belong to no member here.
    ''' </summary>
    Public Enum KPIs
        FullRepairRate = 1      'DW-427
        Arrival60Mins = 2       'DW-428
        Arrival90Mins = 3
        DirectWorksRatio = 4
        EmergencyDirectWorks = 5
        NonEmergencyDirectWorks = 6
        JobCount_Emerg_All = 7
        DispatchTime = 8        'DW-414
        JobCount_Sched_All = 9
        UpdatedMemberETA = 10
        EmergCallOutRate = 11
        AverageResponse = 12
        AverageOnSite = 13
        FeedbackComplaints = 14 'DW-510
        IncidentRate = 15       'DW-527
        QuotedWorks_QuoteInTime = 16    'AE-1962
        QuotedWorks_SalesConversion = 17    'AE-1962
        Arrival120Mins = 18
        JobCount_Sched_Lost = 19
        JobCount_Emerg_Cancel = 20  'AE-2027
        JobCount_Emerg_Arrived = 71  'AE-2365
        JobCount_Emerg_Dispatched = 72  'AE-2365
        JobEventCount_ETAChange = 73  'AE-2365
        JobCount_Emerg_AllCompleteLost = 74  'AE-2365
        JobCount_All = 75  'AE-2365
        JobCount_Sched_AllCompleteLost = 76
        JobCount_Emerg_MinusRealloc = 77
    End Enum

    Public Enum KPIExportType
        EmergencyStd = 1
        ScheduledStd = 2
        Complaints = 3
        ETAUpdate = 4
        ScheduledLost = 5
        EmergencyCancel = 6
    End Enum

    Public Enum KPIFrequency
        Daily = 1
        Weekly = 2
        Monthly = 3
        Quarterly = 4
    End Enum

    Public Enum UserDetailsMode
        User = 0
        Admin = 1
        NewUser = 2
        ForgottenPassword = 3
    End Enum

    ''' <summary>
    ''' Every member has an explicit number, 1 to 147 with no gaps, so deleting or inserting a line
    ''' leaves the other members' numbers unchanged; the members whose names end in _DEAD still
    ''' occupy 54, 56 and 129.
    ''' </summary>
    Public Enum UserPermissions
        Access_Job_List_Screen = 1
        View_Management_On_Call = 2
        Search = 3
        Allocate_Contractor = 4
        Ability_View_Job_EasyBuild = 5
        Ability_View_Job_Details = 6
        Send_SMS = 7
        Progress_Job = 8
        Complete_Job = 9
        View_Completed_Jobs = 10
        Invoice_Job = 11
        Create_New_Invoice = 12
        View_Invoiced_Jobs = 13
        View_Lost_Jobs = 14
        Change_Lost_Job_To_Complete = 15
        Enable_Disable_Auto_Refresh = 16
        Access_Job_Details_Screen = 17
        Update_ETA = 18
        Update_Comments = 19
        Access_Notes_Tab = 20
        Send_Email = 21
        Add_Note = 22
        Edit_Note = 23
        Access_Attachments_Tab = 24
        Add_New_Attachment = 25
        Download_Attachment = 26
        Access_Quotes_Tab = 27
        Change_Contractor_Allocation = 28
        Edit_Quote = 29
        Access_Price_Tab = 30
        Change_Job_Amount = 31
        Resolve_Job = 32
        Access_Invoice_List = 33
        Open_Invoice = 34
        Edit_Invoice = 35
        Export_Invoice = 36
        Print_Invoice = 37
        Remove_Job_From_Invoice = 38
        Access_Job_Export_Screen = 39
        Access_Reports_Screen = 40
        Access_Admin_Dashboard = 41
        Access_User_Admin = 42
        Add_New_User = 43
        Edit_User = 44
        Alter_User_Permissions = 45
        View_User_Permission_Audit = 46
        Access_Contractor_Admin = 47
        Edit_Vendor_Availability = 48
        Edit_Employee_Availabilty = 49
        Access_JobType_Admin = 50
        Edit_JobTypes = 51
        Add_New_JobTypes = 52
        Access_Contractor_Allocation_Admin = 53
        Add_New_Contractor_Alloc_DEAD = 54
        Edit_Contractor_Allocation = 55
        Remove_Contractor_Alloc_DEAD = 56
        Access_User_Script_Admin = 57
        Add_New_Script = 58
        Edit_Script = 59
        Edit_Script_Steps = 60
        Delete_Attachment = 61
        Internal_Notes = 62
        Override_ETA_Selection_Defaults = 63
        Access_ETA_Admin = 64
        Edit_ETA_Admin = 65 'CSM17714
        Create_Job_Type_Group = 66
        Create_New_Job = 67
        Edit_Job_Details = 68
        Change_Notes_External = 69
        Access_Contractor_Tab = 70
        View_Contractor_Price = 71
        Take_Payments = 72
        Toggle_Quote_Acceptance = 73
        Access_CreditCardTransactions = 74 'AE-1885
        Access_TimeslotAdmin = 75 'AE-1833
        Access_SetPriceAdmin = 76 'AE-2000
        Access_QuoteInclusionsAdmin = 77    'AE-2038
        Access_KPIAdmin = 78    'AE-2131
        Access_KPIDashboard = 79    'AE-2131
        View_Scheduled_Jobs = 80
        Access_OperationalDashBoard = 81    'AE-2288
        Access_VendorPerformanceDB = 82    'AE-2288
        Access_JobLocalityDashboard = 83    'AE-2288
        Run_UpdateETAReport = 84    'AE-2288
        Run_OnTimeReport = 85    'AE-2288
        Run_FullRepairReport = 86    'AE-2288
        Run_EmergencyCalloutReport = 87    'AE-2288
        Run_ResponseTimeReport = 88    'AE-2288
        Run_OnsiteTimeReport = 89    'AE-2288
        Run_VolumeOfJobsReport = 90    'AE-2288
        Run_QuoteConversionReport = 91    'AE-2288
        Run_QuoteConversionEmerg = 92    'AE-2288
        Run_QuoteConversionNonEmerg = 93    'AE-2288
        SYNOTIA_Triage = 94    'AE-2365
        View_Held_Jobs = 95
        Access_FeedbackTab = 96     'AE-2436
        Edit_Feedback = 97  'AE-2436
        Escalate_Feedback = 98  'AE-2436
        Access_ComplaintDashboard = 99  'AE-2436
        Revert_FeedbackStatus = 100 'AE-2436
        Access_MemberCRM = 101  'AE-2459
        Edit_MemberCRM = 102 'AE-2459
        Access_MemberCRM_AuditTrail = 103   'AE-2459
        Run_JobFeedbackReport = 104  'AE-2604
        Run_IncidentRateReport = 105  'AE-2604
        Access_ScriptLauncherAdmin = 106 'AE-2759
        Run_AllKPIReportsAtOnce = 107  'AE-2924
        Access_TransferActions = 108 'AE-2717
        Access_RecommendationsAdmin = 109 'AE-2870
        Access_Electronic_Transfer_History = 110   'AE-1716
        Access_ClientSuburbAdmin = 111  'AE-1711
        Edit_Contractor_Price = 112   ' AE-1833
        Access_CRM_Online_Performance_Dashboard = 113  'AE-1668
        API_Access_ClientJob = 114 'AE-1853
        Admin_Client_Products = 115 'AE-1690
        Export_CRM_Members = 116 'AE-1690
        Signup_Renew_CRM_Member = 117   'AE-2810
        API_Signup_Renew_CRM_Member = 118   'AE-1853
        CRM_Channel_Admin = 119 'AE-1690
        CRM_Portal_User_Admin = 120 'AE-1119
        API_Access_EHAProduct = 121 'AE-2916
        API_Access_ClientKPI = 122 'AE-2916
        Admin_API_Users = 123   'AE-2928
        Admin_EHAJobCompletionCode = 124 'AE-3040
        Run_QuotedWorksReport = 125  'AE-1962
        BRARETRA_Triage = 126  'AE-2801
        Admin_MobileMessage_Templates = 127 'AE-2941
        Admin_Invoice_Rules = 128  'AE-2979
        CRM_Access_SYNOTIA_MemberSearch_DEAD = 129 'AE-1119
        SuperuserHidden = 130  'AE-3050
        CRM_ProductManager_Admin = 131  'AE-3123
        CRM_CancelSubscription = 132
        Dashboards_View_Finance_Data = 133
        API_Access_HomeEmergency = 134
        API_Access_HomeScheduled = 135
        View_Scheduled_Work_JobList = 136
        DRATERIO_Triage = 137
        View_Job_Amount = 138
        View_EHA_Delayed_JobList = 139
        View_Maintenance_JobList = 140 'AE-3895
        View_Installation_JobList = 141 'AE-3895
        Maintain_Recurring_Jobs = 142    'AE-4093
        Access_Incident_Products_Tab = 143    'AE-3958
        View_EHA_JobList = 144    'AE-4035
        Access_My_Subscriptions = 145    'AE-4168
        View_System_Notes = 146    'AE-3876
        Add_Cust_Contact_Note = 147    'AE-4364
    End Enum


    Public Enum UserPermissionHeaders
        JobList = 1
        JobDetails = 2
        Invoice = 3
        JobExport = 4
        Reports = 5
        Administration = 6
        MemberCRM = 7
        API = 8
        SuperUser = 9
        Infield = 10
        Account = 11
    End Enum

    Public Enum UserMode
        User = 1
        API = 2
        Hidden = 3
    End Enum

    Public Enum VendorPerformanceTrend
        Upwards = 1
        Downwards = 2
        NoChange = 3
    End Enum

    Public Enum VendorKPIs
        ArrivalTime = 1
        RepairRate = 2
    End Enum

    Public Enum VendorAvailabilityChecks
        Status = 1
        Available = 2
        OHS = 3
        Certificates = 4
        Classification = 5
        Feedback = 6
    End Enum

    Public Enum AllocationCompletionState
        Allocated = 1
        Cancelled = 2
        NoAvailableVendors = 3
        IsError = 4
    End Enum

    Public Enum MenuDiscountType 'AE-1916
        DollarAmount = 1
        Percentage = 2
        Rental = 3
    End Enum

    Public Enum MenuItemType
        HyperLink = 1
        ActionButton = 2
    End Enum

    Public Enum MenuPaymentType 'AE-2805
        PaymentCollected = 1
        RecoveryInvoice = 2
        RenewalCollected = 3
        VoucherApplied = 4
    End Enum

    Public Enum JobNoteDisplayTypes
        AlwaysDisplay = 1
        EmailDisplay = 2
        SystemDisplay = 3
    End Enum


    ''' <summary>
    ''' Numbers run 1 to 10, then 17, 30, 31, 33, 39 and 41 to 50; the values between are not note
    ''' types.
    ''' </summary>
    Public Enum JobNoteTypes
        ETA_Change = 1
        Price_Change = 2
        Call_Script = 3
        General_Internal = 4
        Document = 5
        Internal_Email_Sent = 6
        Note_Access_Change = 7
        Cost_Change = 8
        Lost_Reason = 9
        Feedback = 10
        Email_Sent = 17
        Data_Change = 30
        General = 31
        Status_Change = 33
        SMS_Sent = 39
        Questionnaire = 41
        Recommendation = 42
        WorksCompleted = 43
        ClientUpdate = 44
        ExternalTransfer = 45      'AE-1900
        PostProcessing = 46      'AE-2083
        Allocation = 47        'AE-2058
        Declined = 48   'AE-2180
        SMS_Processing = 49  'AE-3143
        IntegrityWarning = 50
    End Enum

    Public Enum JobAttachmentTypes
        JobSheet = 1
        Other = 2
        Quote = 3
        Scope = 4
        Complaint = 5
        JobRiskManagementPlan = 6
        CompletionReport = 7
        Certification = 8
        TaxReceipt = 9
    End Enum

    Public Enum PriceTypes
        InHours = 1
        OutHours = 2
        PublicHoliday = 3
    End Enum

    Public Enum DigitalReceiptCompletionState
        ''' <summary>
        ''' Successful is 0 here, as OK is in VPCTransactionDetailCompleteState, so an unset value
        ''' of either reads as success.
        ''' </summary>
        Successful = 0
        UnSuccessful = 1
        DRAlreadyProcessed = 2
        InSecure = 3
        InValidCommand = 4
        InValidMerchant = 5
        InValidOrderRef = 6
        InValidAmount = 7
        InValidTransRef = 8
        InValidVersion = 9
        WrongJob = 10
        QueryDRLookupFail = 11
        QueryDRMultipleFail = 12
        FatalError = 13
    End Enum

    Public Enum VPCTransactionDetailCompleteState
        OK = 0
        Accept = 1
        Retry = 2
        CancelJob = 3
        IsError = 4
        CompleteJob = 5         'DW-311
    End Enum

    Public Enum AdditionalPaymentCompleteState
        ''' <summary>
        ''' IsError is 0, so an unassigned outcome reads as an error rather than as Accept, which is
        ''' 2.
        ''' </summary>
        IsError = 0
        Cancel = 1
        Accept = 2
        Decline = 3
    End Enum


    Public Enum EHAApplication
        ''' <summary>
        ''' EasyLink is 1 in both this enum and Application, but the other numbers differ: 5 is
        ''' EasyLinkPlus here and EasyBuildCRM there.
        ''' </summary>
        EasyLink = 1
        EasyLinkRefresh = 2
        EasyLinkIpad = 3
        EasyLinkWebService = 4
        EasyLinkPlus = 5
        EasyLinkServiceDeliveryPortal = 6
        EasyLinkInternalServices = 7       'DW-4
        EasyLinkCoreLogger = 8           'DW-35
        EasyLinkCoreServices = 9           'AR-71
    End Enum

    Public Enum EHAJobViewImageType
        JobCompletion = 1
        JobVariation = 2
    End Enum

    Public Enum EHAJobViewSignatureType
        CustomerAcceptance = 1
        CustomerAuthorityToProceed = 2
        CustomerAcceptanceOfPriceChange = 3
    End Enum

    ' Sub classes of enumerations grouping stuff
    Public Class Pump

        ' this are the result fo attempting to send something
        ' either NotAttempted, Succesfull or (if fail) the action taken.
        Public Enum MessagePumpResult
            ''' <summary>
            ''' Reached as Enums.Pump.MessagePumpResult; numbering starts at 1, so an unassigned
            ''' result reads 0 and is not NotAttempted.
            ''' </summary>
            NotAttempted = 1
            Successful = 2
            ReturnedError = 3
            ActionRequired = 4 ' basically everything but retry
            Blocked = 5
            MaxRetries = 6
            SkippedNotRequired = 7
        End Enum
    End Class

    Public Class Infield
        ''' <summary>
        ''' The first two numbers match JobWorkType, where 1 is Emergency and 2 is Scheduled, but
        ''' the enums are separate types, and an explicit conversion is needed between them when
        ''' Option Strict is On.
        ''' </summary>
        Public Enum WorkType
            EHA = 1
            Scheduled = 2
            EHAScheduled = 3
            Maintenance = 4
            Installation = 5
        End Enum
    End Class

    Public Class PaymentGateway
        Public Enum SuccessCode
            Successful = 1
            Declined = 2
            Cancelled = 3
        End Enum
        Public Enum PaymentFlowMethod
            ''' <summary>
            ''' Unknown is 0, so a flow method that was never set reads as Unknown.
            ''' </summary>
            Unknown = 0
            eGateIFrame = 1
            eGateMerchantAccount = 2
        End Enum
    End Class

    Public Enum ImageResizeTechniqueClient
        ''' <summary>
        ''' No explicit values, so Unknown is 0 and NoResizeRequired is 5; inserting a member
        ''' renumbers every member after it, and an unset variable reads as Unknown.
        ''' </summary>
        Unknown
        NoImageToResize
        TypicalResizeApproach
        IPhoneResizeWorkaround
        NotResizedDueToError
        NoResizeRequired
    End Enum

    Public Enum AddMemberProductsOutcome  'AE3057
        ''' <summary>
        ''' The member outcome enums share names but not numbers. Forbidden is 3 in most, 2 in
        ''' DeactivateMemberAddressOutcome and MemberUpdateOutcome, and 5 in
        ''' MemberSubscriptionActivationOutcome. MemberNotFound is 1 except in
        ''' DeactivateMemberAddressOutcome, where it is 4.
        ''' </summary>
        MemberNotFound = 1
        AddressAlreadyAdded = 2
        Forbidden = 3
        Added = 4
    End Enum

    Public Enum UpdateMemberAddressConfigOutcome 'AE3081
        MemberNotFound = 1
        AddressNotFound = 2
        Forbidden = 3
        Updated = 4
    End Enum

    Public Enum MemberRenewalAddressChangeType
        NoChange = 1
        ChangedCovered = 2
        ChangedNotCovered = 3
    End Enum

    Public Enum DeactivateMemberAddressOutcome 'AE3151
        AddressNotFound = 1
        Forbidden = 2
        Deactivated = 3
        MemberNotFound = 4
    End Enum

    Public Enum MemberSubscriptionActivationOutcome 'AE3158
        MemberNotFound = 1
        NoActivationRequired = 2
        SubscriptionActivated = 3
        RenewalActivated = 4
        Forbidden = 5
        MemberProductNotFound = 6
        SubscriptionsAndRenewalsActivated = 7
        MemberProtectionFailure = 8
    End Enum

    Public Enum MemberCancelOutcome
        MemberNotFound = 1
        CancellationNotRequired = 2
        Forbidden = 3
        Cancelled = 4
        MemberProductNotFound = 5
        MemberProtectionFailure = 6
    End Enum

    Public Enum MemberRenewalOutcome
        MemberNotFound = 1
        RenewalNotRequired = 2
        Forbidden = 3
        Renewed = 4
        MemberProductNotFound = 5
        MemberProtectionFailure = 6
    End Enum

    Public Enum MemberUnRenewOutcome
        MemberNotFound = 1
        UnRenewNotRequired = 2
        Forbidden = 3
        UnRenew = 4
        MemberProductNotFound = 5
        MemberProtectionFailure = 6
    End Enum

    Public Enum MemberUpdateOutcome
        MemberNotFound = 1
        Forbidden = 2
        Updated = 3
        NothingToUpdate = 4
        MemberProductNotFound = 5
        MemberProtectionFailure = 6
        MemberAddressNotFound = 7
    End Enum

    Public Enum EasyBuildJobStatus
        ''' <summary>
        ''' Numbers differ from JobStatus for similar names: WIP is 6 here and 1 there, Held is 5
        ''' and 13, Completed is 8 and 2, and Invoiced is 9 and 3.
        ''' </summary>
        Registered = 1
        TenderWithEstimator = 2
        QuoteSubmitted = 3
        Lost = 4
        Held = 5
        WIP = 6
        OnGoingHire = 7
        Completed = 8
        Invoiced = 9
    End Enum

    Public Enum SystemHealthSystems
        EasyLink = 1
        EasyLinkAPI = 2
        EasyLinkRefresh = 3
        EasyBuildWebService = 4
        LANTEVIAUtilsWebService = 5
        LinkSoft = 6     'AE-2261
        Advisory = 7    'AE-2261
    End Enum

    Public Enum SystemHealthStatus  'AE-2261
        Online = 1
        Offline = 2
        Degraded = 3
    End Enum

    Public Enum SessionTokenState 'AE-2396
        ''' <summary>
        ''' OK is 1, so an unset token state reads 0 and fails any test against OK.
        ''' </summary>
        OK = 1
        Invalid = 2
        Expired = 3
        NotAllowed = 4
    End Enum

    Public Enum UserHistoryChangeAction
        Added = 1
        Removed = 2
        Subscribed = 3
        Unsubscribed = 4
    End Enum


    Public Enum EmailSubscriptions
        SystemHealth = 1
        MasterSuburbListAddition = 2
        NoSubscribers = 3 'legacy code
        AllocationUpdateAdvisory = 4   'AE-2966
        MissingMMSTechnicianPhoto = 5  'AE-3616
        UnknownSuburbJobImportJALREBEX = 6   'AE-4473
    End Enum

    Public Enum ValidationApproach
        AddNew = 1
        Update = 2
    End Enum

End Class
