Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations

' The API user layer (001) as APIUserHost joins it, on a copy of the host's example database.
' One class: the stand-in database is one per process, so these tests run one after another.
Public Class ApiUserTests
    Implements IDisposable

    ''' <summary>
    ''' Each test gets its own copy of the database. xUnit builds a new instance per test, and
    ''' GetTempFileName creates an empty file. The copy, made with overwrite True, then replaces
    ''' that file with the example database, so what one test saves never reaches another.
    ''' </summary>
    Private ReadOnly _db As String = IO.Path.GetTempFileName()

    Public Sub New()
        IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "example-db.xml"), _db, True)
    End Sub

    ''' <summary>
    ''' Removes the copy after each test, so saved changes never carry over to the next one.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        IO.File.Delete(_db)
    End Sub

    ''' <summary>Runs the host on the test's database; returns what it printed, one line each.</summary>
    Private Function Host(ParamArray args As String()) As String()
        Dim out As New IO.StringWriter()
        ' Every run starts with db= and the test's path, so each call reads the file as the
        ' previous call of the same test saved it.
        APIUserHost.Program.Run({"db=" & _db}.Concat(args).ToArray(), out)
        ' Empty lines are dropped, so tests can compare the printed lines exactly.
        Return out.ToString().Split({Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    ''' <summary>
    ''' Keeps only the printed rows, which start with their index in brackets, as in "[0]
    ''' UserId=...". Status lines such as "save: ok" are left out.
    ''' </summary>
    Private Shared Function Rows(lines As String()) As String()
        Return lines.Where(Function(l) l.StartsWith("[")).ToArray()
    End Function

    <Fact>
    Public Sub UserTable_AddChangeRemoveSave_ReadBack()
        ' One run fills, adds a row, stamps ChangedBy on row 0, removes row 1 and saves. The
        ' read-back has two rows, and n filled plus one added minus one removed is 2 only for n =
        ' 2. So the fill found two rows, the removed one is the second filled row, and the added
        ' ANNUAL row survives.
        Dim run = Host("IUserDefinedCourseSubCategories", "fill", "OrganizationId=OBN", "CourseCode=C200",
                       "add", "OrganizationId=OBN", "OrganizationUnitId=HQ", "CourseCode=C200", "CategoryCodeString=MTG", "SubscriptionCategoryCodeString=ANNUAL", "AddedBy=T",
                       "set", "0", "ChangedBy=T", "remove", "1", "save")
        Assert.Contains("save: ok", run)
        ' A second run reads the saved file. Row 0 keeps its AddedBy and shows the new ChangedBy,
        ' while the added row has an empty ChangedBy.
        Dim back = Rows(Host("IUserDefinedCourseSubCategories", "fill", "OrganizationId=OBN", "CourseCode=C200", "show", "SubscriptionCategoryCode,ChangedBy,AddedBy", "print"))
        Assert.Equal({"[0] SubscriptionCategoryCode=CLASS; ChangedBy=T; AddedBy=ADMIN", "[1] SubscriptionCategoryCode=ANNUAL; ChangedBy=; AddedBy=T"}, back)
    End Sub

    <Fact>
    Public Sub Goals_PeriodCodes_AddedSavedReadBackRemoved()
        ' Both codes are given through their String properties, and the saved goal is expected to
        ' get GoalId 1.
        Assert.Contains("save: ok", Host("IUserDefinedGoales", "add", "RepId=R1", "GoalPeriodString=Q", "QuarterString=Q2", "AddedBy=T", "save"))
        ' Print comes before remove in the same run, so the row is shown and then deleted. The
        ' next run expects no rows for the rep.
        Dim run = Host("IUserDefinedGoales", "fill", "RepId=R1", "GoalId=1", "show", "GoalId,GoalPeriod,Quarter", "print", "remove", "0", "save")
        Assert.Equal({"[0] GoalId=1; GoalPeriod=Q; Quarter=Q2"}, Rows(run))
        Assert.Empty(Rows(Host("IUserDefinedGoales", "fill", "RepId=R1", "print")))
    End Sub

    <Fact>
    Public Sub CustomerUserDefinedColumns_ReadAndWritten()
        Dim show = "UserDefinedDba,UserDefinedCharityYn,UserDefinedAcademicMajor,UserDefinedAnnualRevenue"
        ' These are the values of the example database: a Boolean prints as False or True, and the
        ' revenue keeps two decimals.
        Assert.Equal({"[0] UserDefinedDba=Lane Works Trading; UserDefinedCharityYn=False; UserDefinedAcademicMajor=BIO; UserDefinedAnnualRevenue=125000.50"},
                     Rows(Host("Customers", "fill", "MasterCustomerId=000001", "show", show, "print")))
        ' UserDefinedCharityYn=true is read as a Boolean and printed back as True. The academic
        ' major is set through its String form.
        Host("Customers", "fill", "MasterCustomerId=000001", "set", "0", "UserDefinedDba=LW Group", "UserDefinedCharityYn=true", "UserDefinedAcademicMajorString=LAW", "save")
        Assert.Equal({"[0] UserDefinedDba=LW Group; UserDefinedCharityYn=True; UserDefinedAcademicMajor=LAW; UserDefinedAnnualRevenue=125000.50"},
                     Rows(Host("Customers", "fill", "MasterCustomerId=000001", "show", show, "print")))
        ' The raw file must hold the new name under USR_DBA, which shows the column this property
        ' is stored in.
        Assert.Contains("<USR_DBA>LW Group</USR_DBA>", IO.File.ReadAllText(_db))
    End Sub

    <Fact>
    Public Sub ChildListReachedFromParent()
        ' child 0 opens the UserDefinedAccountTeams list of row 0. The host prints the list's
        ' runtime class and row count before the rows.
        Dim run = Host("Customers", "fill", "MasterCustomerId=000001", "SubCustomerId=0", "child", "0", "UserDefinedAccountTeams", "show", "UserId,TeamRole", "print")
        Assert.Contains("child: UserDefinedAccountTeams = CALNENIX.API.User.UserDefinedInfo.UserDefinedAccountTeams, 2 rows", run)
        Assert.Equal({"[0] UserId=JSMITH; TeamRole=LEAD", "[1] UserId=KLEE; TeamRole=MBR"}, Rows(run))
    End Sub

    <Fact>
    Public Sub CodeList_StringToCode_DependentList()
        ' This asks for the code lists of row 0: first its CategoryCode, then
        ' SubscriptionCategoryCode. The second list is expected to hold the meeting codes because
        ' row 0's category is MTG. Row 1 is then switched to MTG.
        Dim run = Host("IUserDefinedCourseSubCategories", "fill", "CourseCode=C100", "codes", "0", "CategoryCode", "codes", "0", "SubscriptionCategoryCode",
                       "set", "1", "CategoryCodeString=MTG", "show", "CategoryCode", "print")
        ' Only the code lines are kept: headers start with "codes" and entries with two spaces.
        Assert.Equal({"codes: CategoryCode (now 'MTG'), 2 valid", "  MTG - Meetings", "  EDU - Education",
                      "codes: SubscriptionCategoryCode (now 'ANNUAL'), 2 valid", "  ANNUAL - Annual meeting", "  REGIONAL - Regional meeting"},
                     run.Where(Function(l) l.StartsWith("codes") OrElse l.StartsWith("  ")).ToArray())
        Assert.Equal("[1] CategoryCode=MTG", Rows(run)(1))
    End Sub

    <Fact>
    Public Sub StateProperty_OffersOnlyTheStateCodes()
        ' Only the two state codes are offered, not the codes of other lists.
        Dim run = Host("IUserDefinedXtblCountyZips", "add", "StateString=MN", "codes", "0", "State")
        Assert.Equal({"codes: State (now 'MN'), 2 valid", "  MN - Minnesota", "  NY - New York"}, run.Where(Function(l) l.StartsWith("codes") OrElse l.StartsWith("  ")).ToArray())
        ' A category code given as a state is expected to fail inside the property. The host lets
        ' through a TargetInvocationException with a NullReferenceException inside it.
        Dim ex = Assert.Throws(Of Reflection.TargetInvocationException)(Sub() Host("IUserDefinedXtblCountyZips", "add", "StateString=MTG"))
        Assert.IsType(Of NullReferenceException)(ex.InnerException)
    End Sub

    <Fact>
    Public Sub StandardInterfaces_Hand_Out_001s_Classes()
        ' The host, given only an interface name, prints the collection class it got and that
        ' class's item class. Both come from the User layer.
        Assert.Contains("collection: CALNENIX.API.User.CustomerInfo.Customers (items: CALNENIX.API.User.CustomerInfo.Customer)", Host("ICustomers"))
        ' The registry in Global answers an interface with the deepest non-abstract class that
        ' implements it. Here that class is the User layer's Customer.
        Assert.Equal(GetType(CALNENIX.API.User.CustomerInfo.Customer), CALNENIX.Global.App.GetAPITypeForInterface(GetType(CALNENIX.API.CustomerInfo.ICustomer)))
        ' GetCollection first finds a collection class named Customers, then takes its most
        ' derived subclass, and creates it with the two empty ids.
        Assert.IsType(Of CALNENIX.API.User.CustomerInfo.Customers)(CALNENIX.Global.GetCollection("", "", NamespaceEnum.CustomerInfo, "Customers"))
    End Sub

    <Fact>
    Public Sub Fill_SelectsTheRowsWhoseKeysEqualTheValues()
        ' Filling by one key gives every row of the organization, which is four rows in the
        ' example database.
        Assert.Equal(4, Rows(Host("IUserDefinedCourseSubCategories", "fill", "OrganizationId=OBN", "print")).Length)
        ' all five keys: 001's own Fill(keys)
        Assert.Equal({"[0] SubscriptionCategoryCode=CLASS"}, Rows(Host("IUserDefinedCourseSubCategories", "fill", "OrganizationId=OBN", "OrganizationUnitId=HQ",
                     "CourseCode=C200", "SubscriptionCategoryCode=CLASS", "CategoryCode=EDU", "show", "SubscriptionCategoryCode", "print")))
        ' An unknown course selects nothing and raises no error.
        Assert.Empty(Rows(Host("IUserDefinedCourseSubCategories", "fill", "OrganizationId=OBN", "CourseCode=C999", "print")))
        ' a Long key compared with the typed column
        Assert.Equal({"[0] Name=Ben Ruiz"}, Rows(Host("IUserDefinedWebsiteSubmissiones", "fill", "SubmissionId=2", "show", "Name", "print")))
    End Sub

    <Fact>
    Public Sub Save_RefusesRequiredEmptyOrTooLong_AndWritesNothing()
        ' The added row lacks AddedBy, so save is refused and the reason is printed under the
        ' refusal.
        Dim run = Host("IUserDefinedCourseSubCategories", "fill", "CourseCode=C100",
                       "add", "OrganizationId=OBN", "OrganizationUnitId=HQ", "CourseCode=C300", "CategoryCodeString=EDU", "SubscriptionCategoryCodeString=ONLINE", "save")
        ' SkipWhile drops the lines before the refusal, leaving its header and message.
        Assert.Equal({"save: refused", "  AddedBy is required."}, run.SkipWhile(Function(l) l <> "save: refused").ToArray())
        ' The value is 25 characters, one over the 24 that CourseCode allows.
        run = Host("IUserDefinedCourseSubCategories", "fill", "CourseCode=C100", "set", "0", "CourseCode=" & New String("X"c, 25), "save")
        Assert.Equal({"save: refused", "  CourseCode is longer than 24 characters."}, run.SkipWhile(Function(l) l <> "save: refused").ToArray())
        ' Neither refused save wrote anything. The organization still has four rows, and the added
        ' course appears nowhere in the file.
        Assert.Equal(4, Rows(Host("IUserDefinedCourseSubCategories", "fill", "OrganizationId=OBN", "print")).Length)
        Assert.DoesNotContain("C300", IO.File.ReadAllText(_db))
    End Sub

    <Fact>
    Public Sub DependentList_FollowsTheParentCodeOfTheSameRow()
        ' The same row's list is asked for before and after its category is set to MTG. The
        ' subscription codes follow that row's own category.
        Dim run = Host("IUserDefinedCourseSubCategories", "fill", "CourseCode=C100",
                       "codes", "1", "SubscriptionCategoryCode", "set", "1", "CategoryCodeString=MTG", "codes", "1", "SubscriptionCategoryCode")
        Assert.Equal({"  ONLINE - Online course", "  CLASS - Classroom course", "  ANNUAL - Annual meeting", "  REGIONAL - Regional meeting"},
                     run.Where(Function(l) l.StartsWith("  ")).ToArray())
    End Sub

    <Fact>
    Public Sub AddNew_StampsAddedOnWhenTheRecordIsCreated_NotWhenTheListWasMade()
        ' This goes through the registry without the host: it takes the class registered for the
        ' interface and builds it with an organization id and a unit id.
        Dim type = CALNENIX.Global.App.GetAPITypeForInterface(GetType(CALNENIX.API.User.UserDefinedInfo.IUserDefinedCourseSubCategories))
        Dim list = CType(Activator.CreateInstance(type, New Object() {"OBN", "HQ"}), CALNENIX.API.User.UserDefinedInfo.IUserDefinedCourseSubCategories)
        ' The pause puts the list's creation clearly before created. An AddedOn stamped when the
        ' list was made would then fall outside the range.
        Threading.Thread.Sleep(50)
        Dim created = Date.Now
        ' AddNew must stamp AddedOn between created and now, that is, when the record is added.
        Assert.InRange(list.AddNew().AddedOn, created, Date.Now)
    End Sub

    <Fact>
    Public Sub SkillCategory_IsASubcodeOfTheChosenAssessment()
        ' With assessment LEAD, each of the two lists is expected to hold a single valid code,
        ' COACH.
        Dim group = Host("IUserDefinedSklGroupSkills", "add", "SkillAssessmentString=LEAD", "SkillCategoryString=COACH", "codes", "0", "SkillCategory")
        Dim skill = Host("IUserDefinedSklSkills", "add", "AssessmentString=LEAD", "CategoryString=COACH", "codes", "0", "Category")
        Assert.Equal({"codes: SkillCategory (now 'COACH'), 1 valid", "codes: Category (now 'COACH'), 1 valid"},
                     group.Concat(skill).Where(Function(l) l.StartsWith("codes")).ToArray())
    End Sub

    <Fact>
    Public Sub OpportunityPriority_OffersThePriorityCodes_NotThePhases()
        ' A new row has no priority yet, hence "now ''". The list must hold the priority codes.
        Dim run = Host("IUserDefinedOpportunities", "add", "codes", "0", "Priority")
        Assert.Equal({"codes: Priority (now ''), 2 valid", "  HIGH - High", "  LOW - Low"}, run.Where(Function(l) l.StartsWith("codes") OrElse l.StartsWith("  ")).ToArray())
    End Sub

    <Fact>
    Public Sub Item_OutOfRangeIndex_IsNothing_AndTheHostSaysSo()
        ' Asking for row 9 of a two-row list is expected to make the host raise ArgumentException
        ' with this message.
        Dim ex = Assert.Throws(Of ArgumentException)(Sub() Host("IUserDefinedCourseSubCategories", "fill", "CourseCode=C100", "set", "9", "ChangedBy=T"))
        Assert.Equal("no row 9 (the list has 2)", ex.Message)
    End Sub

End Class
