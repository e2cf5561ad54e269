' Repoints linked-table entries in an Access company database at a PMSUR database that is found
' beside it or recorded in its existing links. Both public routines read the path and password
' from an OLE DB connection string and open the company file through late-bound DAO. They then
' gather candidate source paths and passwords and pick the first pair that passes their check. One
' routine rebuilds the whole set of PMSUR links, and the other handles one named table. DAO
' objects are closed in Finally blocks before the caller's own connection runs a zero-row query
' against each link.
Imports System.Data.OleDb
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Windows.Forms

''' <summary>
''' Repairs broken local Access links using the PMSUR source databases.
''' </summary>
Public NotInheritable Class EcommerceAccessLinkRecovery

    ''' <summary>
    ''' This provider is used only for connections to candidate source files, while the company
    ''' database is opened with the caller's own connection string.
    ''' </summary>
    Private Const AccessProvider As String = "Microsoft.ACE.OLEDB.12.0"
    ''' <summary>
    ''' These tables are expected in the source during a full repair. Each one the chosen source
    ''' lacks adds a warning, which makes the whole run return Failure.
    ''' </summary>
    Private Shared ReadOnly RequiredPmsUrLinkedTables As String() = {
        "saleDetailVariety", "purchaseDetailVariety", "stockVariety", "CompChemical", "CompChemicalContraInddetail",
        "CompChemicalDosagedetail", "CompChemicalInddetail", "CompChemicalSideeffectdetail", "CompContraInd",
        "CompDiagnosis", "Compdosage", "CompDrugGroup", "CompSideeffect", "DiagDoneMaster", "DiagMaster",
        "doctorprescription", "Dosage", "medicineRecommended", "patient", "PrecautionMaster", "prescriptionDiagnosisDetail",
        "ProblemMaster", "RegularCust", "RegularCustdetail", "CompActParty", "CompActProd", "CompAtt", "CompParty",
        "CompProd", "InDetailVariety", "OutDetailVariety", "internalpara", "Userlog", "userlogproduct",
        "EcommerceTableList", "AppUser"
    }
    ''' <summary>
    ''' These tables are linked only when the chosen source holds them, and their absence adds no
    ''' warning.
    ''' </summary>
    Private Shared ReadOnly OptionalPmsUrLinkedTables As String() = {
        "TallyGroupAccount", "LoanAllotment", "LoanCloser", "LoanInterestClub", "LoanInterestClubDetail",
        "LoanInterest", "LoanInterestDetail", "Penalty", "PenaltyDetail"
    }

    ''' <summary>
    ''' The constructor is private because the class exposes only Shared members.
    ''' </summary>
    Private Sub New()
    End Sub

    ''' <summary>
    ''' Rebuilds every PMSUR link and returns Failure if any warning was collected, so one skipped
    ''' or unrepairable table fails the run even though other links may already have been rewritten.
    ''' On success, the first Success argument is true only when at least one link was created or
    ''' rewritten.
    ''' </summary>
    Public Shared Function TryRepairAllPmsUrTableLinks(ByVal companyConnectionString As String) As EcommerceAccessLinkRecoveryResult
        If String.IsNullOrWhiteSpace(companyConnectionString) Then
            Return EcommerceAccessLinkRecoveryResult.Failure("The PMS database connection is not available.")
        End If

        Dim companyPath As String = String.Empty
        Dim companyPassword As String = String.Empty
        Try
            Dim builder As New OleDbConnectionStringBuilder(companyConnectionString)
            companyPath = Convert.ToString(builder("Data Source")).Trim()
            ' The password key is optional. Without it, companyPassword stays empty and DAO opens
            ' the file with an empty connect token.
            If builder.ContainsKey("Jet OLEDB:Database Password") Then
                companyPassword = Convert.ToString(builder("Jet OLEDB:Database Password"))
            End If
        Catch ex As Exception
            Return EcommerceAccessLinkRecoveryResult.Failure("The PMS database connection could not be read: " & ex.Message)
        End Try
        If String.IsNullOrWhiteSpace(companyPath) OrElse Not File.Exists(companyPath) Then
            Return EcommerceAccessLinkRecoveryResult.Failure("The PMS database file was not found: " & companyPath)
        End If

        ' These late-bound COM references start as Nothing so the outer Finally can release
        ' whichever ones were actually created. Despite the names, workspace holds the DBEngine
        ' and databases holds its first Workspace.
        Dim workspace As Object = Nothing
        Dim databases As Object = Nothing
        Dim companyDatabase As Object = Nothing
        Dim sourceCandidates As New List(Of String)()
        Dim passwordCandidates As New List(Of String)()
        ' Holds company tables currently linked to a PMSUR file or named on a known list. The set
        ' ignores case, so names differing only in case collapse into one.
        Dim pmsUrSourceTables As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
        Dim selectedSourceTables As HashSet(Of String) = Nothing
        Dim sourcePath As String = String.Empty
        Dim sourcePassword As String = String.Empty
        Dim repairedCount As Integer = 0
        Dim linkedTables As New List(Of String)()
        Dim warnings As New List(Of String)()
        ' Holds tables that exist locally with no Connect string. Both rewrite loops skip them,
        ' and adding one also adds a warning, so the run ends in Failure.
        Dim localPhysicalTables As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)

        Try
            ' With throwOnError False, a missing DAO registration comes back as Nothing and
            ' becomes a Failure result instead of an exception.
            Dim daoEngineType As Type = Type.GetTypeFromProgID("DAO.DBEngine.120", throwOnError:=False)
            If daoEngineType Is Nothing Then
                Return EcommerceAccessLinkRecoveryResult.Failure("The Microsoft Access database engine (DAO 12.0) is not installed.")
            End If

            workspace = Activator.CreateInstance(daoEngineType)
            databases = workspace.Workspaces(0)
            ' The DAO arguments are the path, exclusive False, read-only False and the connect
            ' token. An empty token opens the file without a password.
            companyDatabase = databases.OpenDatabase(companyPath, False, False, BuildDaoPasswordToken(companyPassword))
            ' Local guesses are added first, so they are tried before any paths recovered from
            ' existing links.
            AddLocalPmsUrCandidates(companyPath, sourceCandidates)

            ' The loop walks the catalog by position over a count taken once, and releases each
            ' TableDef in Finally so COM references do not pile up across the catalog.
            Dim tableDefsCount As Integer = CInt(companyDatabase.TableDefs.Count)
            For index As Integer = 0 To tableDefsCount - 1
                Dim existingTableDef As Object = Nothing
                Try
                    existingTableDef = companyDatabase.TableDefs(index)
                    Dim existingTableName As String = Convert.ToString(existingTableDef.Name)
                    Dim existingConnect As String = Convert.ToString(existingTableDef.Connect)
                    Dim existingSourcePath As String = GetDaoConnectValue(existingConnect, "DATABASE")
                    ' A table qualifies if its link points at a file whose name starts with pmsur,
                    ' or if it is on a known list and has any Connect string. The second test also
                    ' catches known tables linked to a renamed file. Physical local tables have an
                    ' empty Connect and are not collected here.
                    If IsPmsUrPath(existingSourcePath) OrElse (IsKnownPmsUrLinkedTable(existingTableName) AndAlso Not String.IsNullOrWhiteSpace(existingConnect)) Then
                        pmsUrSourceTables.Add(existingTableName)
                        ' Relative DATABASE values are resolved against the company folder, and
                        ' paths that normalize to an existing candidate are dropped.
                        AddCandidatePath(sourceCandidates, ResolveLinkedSourcePath(companyPath, existingSourcePath))
                        AddCandidatePassword(passwordCandidates, GetDaoConnectValue(existingConnect, "PWD"))
                    End If
                Catch
                Finally
                    ReleaseComObject(existingTableDef)
                End Try
            Next

            ' The company password and an empty password go last, so passwords stored in links are
            ' tried first. Order matters because the first path and password pair that opens wins.
            AddCandidatePassword(passwordCandidates, companyPassword)
            AddCandidatePassword(passwordCandidates, String.Empty)

            ' Selection only checks that the file opens and its table list can be read. It
            ' requires no particular table, so the Contains checks below decide what gets linked.
            If Not TrySelectReadablePmsUrSource(sourceCandidates, passwordCandidates, sourcePath, sourcePassword, selectedSourceTables) Then
                Return EcommerceAccessLinkRecoveryResult.Failure("No readable matching PMSUR database was found.")
            End If

            ' recoveryTables removes duplicates across the three lists, while linkedTables keeps
            ' first-seen order: required tables, then optional ones, then other PMSUR-linked
            ' tables.
            Dim recoveryTables As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
            For Each knownTable As String In RequiredPmsUrLinkedTables
                If selectedSourceTables.Contains(knownTable) Then
                    If recoveryTables.Add(knownTable) Then
                        linkedTables.Add(knownTable)
                    End If
                Else
                    ' A missing required table only adds a warning, and the remaining tables are
                    ' still processed, but the final result becomes Failure.
                    warnings.Add("PMSUR source table [" & knownTable & "] is missing; that link was skipped.")
                End If
            Next
            For Each optionalTable As String In OptionalPmsUrLinkedTables
                If selectedSourceTables.Contains(optionalTable) AndAlso recoveryTables.Add(optionalTable) Then
                    linkedTables.Add(optionalTable)
                End If
            Next

            ' Extra PMSUR-linked tables that are on neither list are kept only if their name is
            ' made of letters, digits and underscores, because the verification query builds SQL
            ' text from the name.
            For Each linkedTable As String In pmsUrSourceTables
                If IsSafeAccessIdentifier(linkedTable) AndAlso selectedSourceTables.Contains(linkedTable) AndAlso recoveryTables.Add(linkedTable) Then
                    linkedTables.Add(linkedTable)
                End If
            Next

            ' This pre-pass treats a same-named table with an empty Connect as a real local table.
            ' Such a table is never replaced and is remembered so both later loops skip it.
            For Each linkedTable As String In linkedTables
                Dim existingTableDef As Object = Nothing
                Try
                    If TryGetTableDef(companyDatabase, linkedTable, existingTableDef) AndAlso String.IsNullOrWhiteSpace(Convert.ToString(existingTableDef.Connect)) Then
                        warnings.Add("[" & linkedTable & "] is a physical PMS table and was not replaced.")
                        localPhysicalTables.Add(linkedTable)
                    End If
                Finally
                    ReleaseComObject(existingTableDef)
                End Try
            Next

            ' One Connect string serves every link, for example ;DATABASE=C:\Data\pmsur01.accdb,
            ' with ;PWD= appended only when the chosen password is non-empty.
            Dim expectedConnect As String = BuildDaoLinkConnect(sourcePath, sourcePassword)
            For Each tableName As String In linkedTables
                If localPhysicalTables.Contains(tableName) Then
                    Continue For
                End If
                Dim tableDef As Object = Nothing
                Try
                    Dim linkExists As Boolean = TryGetTableDef(companyDatabase, tableName, tableDef)
                    ' A link that already matches the chosen path, source table and password is
                    ' only refreshed. If that refresh throws, the link is treated as wrong and
                    ' rewritten.
                    Dim isCorrectLink As Boolean = linkExists AndAlso LinkMatches(tableDef, sourcePath, tableName, sourcePassword)
                    If isCorrectLink Then
                        Try
                            tableDef.RefreshLink()
                        Catch
                            isCorrectLink = False
                        End Try
                    End If

                    If Not isCorrectLink Then
                        If linkExists Then
                            ' Changes Connect on the existing TableDef rather than deleting it. A
                            ' mismatched source-table name throws, and that lands in the Catch
                            ' below as a warning.
                            RefreshExistingLinkedTableDef(companyDatabase, tableDef, tableName, expectedConnect)
                        Else
                            ' Connect and SourceTableName must be set before Append, and
                            ' RefreshLink then confirms that the source table resolves.
                            tableDef = companyDatabase.CreateTableDef(tableName)
                            tableDef.Connect = expectedConnect
                            tableDef.SourceTableName = tableName
                            companyDatabase.TableDefs.Append(tableDef)
                            tableDef.RefreshLink()
                        End If
                        ' Only created and rewritten links are counted, not plain refreshes of
                        ' links that were already correct.
                        repairedCount += 1
                    End If
                Catch ex As Exception
                    ' A failure on one table is recorded as a warning and the loop moves on to the
                    ' next table.
                    warnings.Add("[" & tableName & "] could not be repaired: " & ex.Message)
                Finally
                    ReleaseComObject(tableDef)
                End Try
            Next

            ' This second pass re-reads each TableDef from the catalog and confirms it now matches
            ' the chosen source, which catches rewrites that did not persist.
            For Each tableName As String In linkedTables
                If localPhysicalTables.Contains(tableName) Then
                    Continue For
                End If
                Dim tableDef As Object = Nothing
                Try
                    If Not TryGetTableDef(companyDatabase, tableName, tableDef) OrElse
                       Not LinkMatches(tableDef, sourcePath, tableName, sourcePassword) Then
                        warnings.Add("[" & tableName & "] did not pass post-repair catalog verification.")
                    End If
                Finally
                    ReleaseComObject(tableDef)
                End Try
            Next
        Catch ex As Exception
            ' An unexpected error anywhere becomes a warning, so the result is Failure while the
            ' Finally still closes the DAO objects.
            warnings.Add("Complete PMSUR link recovery failed: " & ex.Message)
        Finally
            ' Release order is the database first, then the Workspace, then the engine.
            CloseDaoDatabase(companyDatabase)
            ReleaseComObject(databases)
            ReleaseComObject(workspace)
        End Try

        ' Each collected warning is placed on its own line of the failure message.
        If warnings.Count > 0 Then
            Return EcommerceAccessLinkRecoveryResult.Failure(String.Join(Environment.NewLine, warnings.ToArray()))
        End If

        ' Query verification runs after DAO is closed and through the caller's own connection
        ' string, so it reads the links through that connection.
        Try
            VerifyLinkedTables(companyConnectionString, linkedTables)
        Catch ex As Exception
            Return EcommerceAccessLinkRecoveryResult.Failure("The repaired PMSUR links did not pass query verification: " & ex.Message)
        End Try

        ' The result carries whether anything changed and the chosen source path. For example, 36
        ' verified tables with 2 repairs gives a true flag.
        Return EcommerceAccessLinkRecoveryResult.Success(repairedCount > 0, sourcePath,
            "Complete PMSUR recovery verified " & linkedTables.Count.ToString() & " linked table(s); " & repairedCount.ToString() & " link(s) were repaired.")
    End Function

    ''' <summary>
    ''' Repairs or creates the link for one named table. Unlike the full repair, it picks a source
    ''' that physically contains that table and refuses to change a local physical table. It reports
    ''' Success only after a zero-row query through the caller's connection succeeds.
    ''' </summary>
    Public Shared Function TryRepairPmsUrTableLink(ByVal companyConnectionString As String, ByVal tableName As String) As EcommerceAccessLinkRecoveryResult
        If String.IsNullOrWhiteSpace(companyConnectionString) Then
            Return EcommerceAccessLinkRecoveryResult.Failure("The PMS database connection is not available.")
        End If
        ' The name is checked up front because it is later placed inside bracketed SQL text.
        If Not IsSafeAccessIdentifier(tableName) Then
            Return EcommerceAccessLinkRecoveryResult.Failure("The linked-table name is not valid.")
        End If

        Dim companyPath As String = String.Empty
        Dim companyPassword As String = String.Empty

        Try
            Dim builder As New OleDbConnectionStringBuilder(companyConnectionString)
            companyPath = Convert.ToString(builder("Data Source")).Trim()
            If builder.ContainsKey("Jet OLEDB:Database Password") Then
                companyPassword = Convert.ToString(builder("Jet OLEDB:Database Password"))
            End If
        Catch ex As Exception
            Return EcommerceAccessLinkRecoveryResult.Failure("The PMS database connection could not be read: " & ex.Message)
        End Try

        If String.IsNullOrWhiteSpace(companyPath) OrElse Not File.Exists(companyPath) Then
            Return EcommerceAccessLinkRecoveryResult.Failure("The PMS database file was not found: " & companyPath)
        End If

        Dim workspace As Object = Nothing
        Dim databases As Object = Nothing
        Dim companyDatabase As Object = Nothing
        Dim tableDef As Object = Nothing
        Dim sourceCandidates As New List(Of String)()
        Dim passwordCandidates As New List(Of String)()
        Dim sourcePath As String = String.Empty
        Dim sourcePassword As String = String.Empty
        Dim linkExists As Boolean = False
        Dim linkChanged As Boolean = False

        Try
            Dim daoEngineType As Type = Type.GetTypeFromProgID("DAO.DBEngine.120", throwOnError:=False)
            If daoEngineType Is Nothing Then
                Return EcommerceAccessLinkRecoveryResult.Failure("The Microsoft Access database engine (DAO 12.0) is not installed.")
            End If

            workspace = Activator.CreateInstance(daoEngineType)
            databases = workspace.Workspaces(0)
            companyDatabase = databases.OpenDatabase(companyPath, False, False, BuildDaoPasswordToken(companyPassword))

            AddLocalPmsUrCandidates(companyPath, sourceCandidates)

            ' The table's own existing link is read first, so its recorded path and password are
            ' queued right after the local guesses.
            linkExists = TryGetTableDef(companyDatabase, tableName, tableDef)
            If linkExists Then
                Dim existingConnect As String = Convert.ToString(tableDef.Connect)
                If String.IsNullOrWhiteSpace(existingConnect) Then
                    ' Returning here still runs the Finally, which releases the TableDef and
                    ' closes DAO.
                    Return EcommerceAccessLinkRecoveryResult.Failure("[" & tableName & "] is a local PMS table and was not changed automatically.")
                End If
                AddCandidatePath(sourceCandidates, ResolveLinkedSourcePath(companyPath, GetDaoConnectValue(existingConnect, "DATABASE")))
                AddCandidatePassword(passwordCandidates, GetDaoConnectValue(existingConnect, "PWD"))
            End If
            ' The reference is released now because tableDef is reused by the second lookup below.
            ' ReleaseComObject clears the variable, so the Finally does not release it twice.
            ReleaseComObject(tableDef)

            Dim tableDefsCount As Integer = CInt(companyDatabase.TableDefs.Count)
            For index As Integer = 0 To tableDefsCount - 1
                Dim existingTableDef As Object = Nothing
                Try
                    existingTableDef = companyDatabase.TableDefs(index)
                    Dim existingConnect As String = Convert.ToString(existingTableDef.Connect)
                    Dim existingSourcePath As String = GetDaoConnectValue(existingConnect, "DATABASE")
                    ' Here only links whose file name starts with pmsur contribute, and the
                    ' known-table lists play no part.
                    If IsPmsUrPath(existingSourcePath) Then
                        AddCandidatePath(sourceCandidates, ResolveLinkedSourcePath(companyPath, existingSourcePath))
                        AddCandidatePassword(passwordCandidates, GetDaoConnectValue(existingConnect, "PWD"))
                    End If
                Finally
                    ReleaseComObject(existingTableDef)
                End Try
            Next

            AddCandidatePassword(passwordCandidates, companyPassword)
            AddCandidatePassword(passwordCandidates, String.Empty)

            ' Each existing path is tried with each password in order, and the first pair whose
            ' schema lists tableName as a TABLE is chosen.
            If Not TrySelectVerifiedSource(sourceCandidates, passwordCandidates, tableName, sourcePath, sourcePassword) Then
                Return EcommerceAccessLinkRecoveryResult.Failure("No readable PMSUR database containing [" & tableName & "] was found beside the active PMS database.")
            End If

            Dim expectedConnect As String = BuildDaoLinkConnect(sourcePath, sourcePassword)
            ' The TableDef is looked up again because the earlier reference was released, and the
            ' local-table check is repeated on the fresh reference.
            linkExists = TryGetTableDef(companyDatabase, tableName, tableDef)
            If linkExists Then
                Dim existingConnect As String = Convert.ToString(tableDef.Connect)
                If String.IsNullOrWhiteSpace(existingConnect) Then
                    Return EcommerceAccessLinkRecoveryResult.Failure("[" & tableName & "] is a local PMS table and was not changed automatically.")
                End If

                Dim currentSourceTable As String = Convert.ToString(tableDef.SourceTableName)
                ' The link counts as changed when its path or source table differs (ignoring case)
                ' or its password differs (exact match). For example, the same path, table and
                ' password gives false, so only RefreshLink runs.
                linkChanged = Not (String.Equals(NormalizePath(GetDaoConnectValue(existingConnect, "DATABASE")), NormalizePath(sourcePath), StringComparison.OrdinalIgnoreCase) AndAlso
                    String.Equals(currentSourceTable, tableName, StringComparison.OrdinalIgnoreCase)) OrElse
                    Not String.Equals(GetDaoConnectValue(existingConnect, "PWD"), sourcePassword, StringComparison.Ordinal)
                If linkChanged Then
                    RefreshExistingLinkedTableDef(companyDatabase, tableDef, tableName, expectedConnect)
                Else
                    tableDef.RefreshLink()
                End If
            Else
                tableDef = companyDatabase.CreateTableDef(tableName)
                tableDef.Connect = expectedConnect
                tableDef.SourceTableName = tableName
                companyDatabase.TableDefs.Append(tableDef)
                tableDef.RefreshLink()
                linkChanged = True
            End If
        Catch ex As Exception
            ' The Finally runs before this Failure is returned, so DAO is closed either way.
            Return EcommerceAccessLinkRecoveryResult.Failure("The local database link could not be repaired: " & ex.Message)
        Finally
            ReleaseComObject(tableDef)
            CloseDaoDatabase(companyDatabase)
            ReleaseComObject(databases)
            ReleaseComObject(workspace)
        End Try

        ' A failure here returns Failure even though any catalog change has already been made.
        Try
            VerifyLinkedTable(companyConnectionString, tableName)
            Return EcommerceAccessLinkRecoveryResult.Success(linkChanged, sourcePath,
                If(linkChanged,
                    "The local [" & tableName & "] link was repaired and verified.",
                    "The local [" & tableName & "] link was refreshed and verified."))
        Catch ex As Exception
            Return EcommerceAccessLinkRecoveryResult.Failure("The repaired [" & tableName & "] link did not pass verification: " & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Repoints an existing link by changing Connect on the same TableDef, and throws before
    ''' changing anything if the source table differs from tableName. If the new Connect fails to
    ''' refresh, it tries to restore the old Connect, ignoring errors from that attempt.
    ''' </summary>
    Private Shared Sub RefreshExistingLinkedTableDef(ByVal database As Object, ByVal tableDef As Object,
                                                     ByVal tableName As String, ByVal expectedConnect As String)
        Dim sourceTableName As String = Convert.ToString(tableDef.SourceTableName)
        If Not String.Equals(sourceTableName, tableName, StringComparison.OrdinalIgnoreCase) Then
            Throw New IOException("The existing link source-table name is invalid and was not deleted: " &
                tableName & " -> " & sourceTableName)
        End If

        Dim existingConnect As String = Convert.ToString(tableDef.Connect)
        Try
            tableDef.Connect = expectedConnect
            tableDef.RefreshLink()
            database.TableDefs.Refresh()
        Catch
            Try
                tableDef.Connect = existingConnect
                tableDef.RefreshLink()
                database.TableDefs.Refresh()
            Catch
            End Try
            ' A bare Throw rethrows the first failure with its stack trace, not any error from the
            ' restore attempt.
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Does a case-insensitive linear scan over the required list and then the optional list.
    ''' </summary>
    Private Shared Function IsKnownPmsUrLinkedTable(ByVal tableName As String) As Boolean
        For Each knownTable As String In RequiredPmsUrLinkedTables
            If String.Equals(knownTable, tableName, StringComparison.OrdinalIgnoreCase) Then
                Return True
            End If
        Next
        For Each knownTable As String In OptionalPmsUrLinkedTables
            If String.Equals(knownTable, tableName, StringComparison.OrdinalIgnoreCase) Then
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Returns the first path and password pair that opens and whose table list can be read, with
    ''' the path made absolute. Paths that do not exist are skipped without trying passwords, and
    ''' the ByRef outputs are left untouched on False.
    ''' </summary>
    Private Shared Function TrySelectReadablePmsUrSource(ByVal sourceCandidates As IEnumerable(Of String),
                                                         ByVal passwordCandidates As IEnumerable(Of String),
                                                         ByRef selectedSourcePath As String,
                                                         ByRef selectedPassword As String,
                                                         ByRef selectedSourceTables As HashSet(Of String)) As Boolean
        For Each candidatePath As String In sourceCandidates
            If String.IsNullOrWhiteSpace(candidatePath) OrElse Not File.Exists(candidatePath) Then
                Continue For
            End If

            For Each candidatePassword As String In passwordCandidates
                Dim sourceTables As HashSet(Of String) = Nothing
                If Not TryReadPhysicalSourceTables(candidatePath, candidatePassword, sourceTables) Then
                    Continue For
                End If

                selectedSourcePath = Path.GetFullPath(candidatePath)
                selectedPassword = candidatePassword
                selectedSourceTables = sourceTables
                Return True
            Next
        Next

        Return False
    End Function

    ''' <summary>
    ''' Lists only entries of type TABLE, which excludes views, system tables and links, so the set
    ''' names tables physically held in the file. Any open or schema error returns False with
    ''' sourceTables set to Nothing.
    ''' </summary>
    Private Shared Function TryReadPhysicalSourceTables(ByVal sourcePath As String, ByVal password As String,
                                                        ByRef sourceTables As HashSet(Of String)) As Boolean
        sourceTables = New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
        Try
            Using sourceConnection As New OleDbConnection(BuildAccdbConnectionString(sourcePath, password))
                sourceConnection.Open()
                Using schemaTable As DataTable = sourceConnection.GetOleDbSchemaTable(OleDbSchemaGuid.Tables,
                    New Object() {Nothing, Nothing, Nothing, "TABLE"})
                    If schemaTable IsNot Nothing Then
                        For Each schemaRow As DataRow In schemaTable.Rows
                            Dim sourceTableName As String = Convert.ToString(schemaRow("TABLE_NAME"))
                            If Not String.IsNullOrWhiteSpace(sourceTableName) Then
                                sourceTables.Add(sourceTableName)
                            End If
                        Next
                    End If
                End Using
            End Using
            Return True
        Catch
            sourceTables = Nothing
            Return False
        End Try
    End Function

    ''' <summary>
    ''' A link matches when its normalized DATABASE path and its SourceTableName equal the expected
    ''' ones (ignoring case) and its PWD equals the expected password exactly. A missing PWD reads
    ''' as empty, so an empty expected password matches a link without PWD.
    ''' </summary>
    Private Shared Function LinkMatches(ByVal tableDef As Object, ByVal expectedSourcePath As String,
                                        ByVal expectedSourceTable As String, ByVal expectedPassword As String) As Boolean
        If tableDef Is Nothing Then
            Return False
        End If

        Dim existingConnect As String = Convert.ToString(tableDef.Connect)
        If String.IsNullOrWhiteSpace(existingConnect) Then
            Return False
        End If
        Return String.Equals(NormalizePath(GetDaoConnectValue(existingConnect, "DATABASE")), NormalizePath(expectedSourcePath), StringComparison.OrdinalIgnoreCase) AndAlso
            String.Equals(Convert.ToString(tableDef.SourceTableName), expectedSourceTable, StringComparison.OrdinalIgnoreCase) AndAlso
            String.Equals(GetDaoConnectValue(existingConnect, "PWD"), expectedPassword, StringComparison.Ordinal)
    End Function

    ''' <summary>
    ''' Uses one connection for all tables and stops at the first table whose query fails, wrapping
    ''' the error with the table name.
    ''' </summary>
    Private Shared Sub VerifyLinkedTables(ByVal companyConnectionString As String, ByVal tableNames As IEnumerable(Of String))
        Using connection As New OleDbConnection(companyConnectionString)
            connection.Open()
            For Each tableName As String In tableNames
                If Not IsSafeAccessIdentifier(tableName) Then
                    Throw New IOException("Unsafe linked-table name: " & tableName)
                End If

                Try
                    ' WHERE 1=0 returns no rows, so the query only proves that the link resolves
                    ' and the table can be read.
                    Using command As New OleDbCommand("SELECT TOP 1 * FROM [" & tableName & "] WHERE 1=0", connection)
                        command.ExecuteReader().Dispose()
                    End Using
                Catch ex As Exception
                    Throw New IOException("[" & tableName & "] is not readable after recovery: " & ex.Message, ex)
                End Try
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Accepts only non-blank names made of letters, digits (Unicode included) and underscores. For
    ''' example, Order_Items passes but Order Items and Orders] fail.
    ''' </summary>
    Private Shared Function IsSafeAccessIdentifier(ByVal value As String) As Boolean
        If String.IsNullOrWhiteSpace(value) Then
            Return False
        End If
        For Each ch As Char In value
            If Not Char.IsLetterOrDigit(ch) AndAlso ch <> "_"c Then
                Return False
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' DAO throws when TableDefs is indexed by a name that does not exist, so the exception serves
    ''' as the not-found signal here.
    ''' </summary>
    Private Shared Function TryGetTableDef(ByVal database As Object, ByVal tableName As String, ByRef tableDef As Object) As Boolean
        tableDef = Nothing
        Try
            tableDef = database.TableDefs(tableName)
            Return tableDef IsNot Nothing
        Catch
            tableDef = Nothing
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Guesses source files from the company file name. For pms01.accdb the suffix is 01, giving
    ''' pmsur01.accdb in the company folder and then in the startup folder. A name of exactly pms
    ''' gives no suffix. A single pmsur*.accdb file in the company folder is also added, but zero or
    ''' several matches add none.
    ''' </summary>
    Private Shared Sub AddLocalPmsUrCandidates(ByVal companyPath As String, ByVal candidates As IList(Of String))
        Dim companyDirectory As String = Path.GetDirectoryName(companyPath)
        Dim companyName As String = Path.GetFileNameWithoutExtension(companyPath)
        Dim suffix As String = String.Empty
        If companyName.StartsWith("pms", StringComparison.OrdinalIgnoreCase) Then
            suffix = companyName.Substring(3)
        End If
        If Not String.IsNullOrWhiteSpace(suffix) Then
            AddCandidatePath(candidates, Path.Combine(companyDirectory, "pmsur" & suffix & ".accdb"))
            AddCandidatePath(candidates, Path.Combine(Application.StartupPath, "pmsur" & suffix & ".accdb"))
        End If

        Try
            ' Directory errors are ignored so the named guesses above still stand.
            Dim existingFiles() As String = Directory.GetFiles(companyDirectory, "pmsur*.accdb", SearchOption.TopDirectoryOnly)
            If existingFiles.Length = 1 Then
                AddCandidatePath(candidates, existingFiles(0))
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Keeps insertion order and drops blanks and any path that normalizes to an existing entry
    ''' (ignoring case). For example, C:\Data\pmsur01.accdb and c:\data\.\PMSUR01.accdb count as
    ''' one.
    ''' </summary>
    Private Shared Sub AddCandidatePath(ByVal candidates As IList(Of String), ByVal candidate As String)
        If String.IsNullOrWhiteSpace(candidate) Then
            Exit Sub
        End If

        For Each existing As String In candidates
            If String.Equals(NormalizePath(existing), NormalizePath(candidate), StringComparison.OrdinalIgnoreCase) Then
                Exit Sub
            End If
        Next
        candidates.Add(candidate)
    End Sub

    ''' <summary>
    ''' Nothing is stored as an empty string, and comparison is exact, so Abc and abc are both kept.
    ''' </summary>
    Private Shared Sub AddCandidatePassword(ByVal candidates As IList(Of String), ByVal candidate As String)
        candidate = If(candidate, String.Empty)
        For Each existing As String In candidates
            If String.Equals(existing, candidate, StringComparison.Ordinal) Then
                Exit Sub
            End If
        Next
        candidates.Add(candidate)
    End Sub

    ''' <summary>
    ''' Works like TrySelectReadablePmsUrSource but also requires the given table to exist
    ''' physically in the candidate. Any open or lookup error moves on to the next password.
    ''' </summary>
    Private Shared Function TrySelectVerifiedSource(ByVal sourceCandidates As IEnumerable(Of String),
                                                    ByVal passwordCandidates As IEnumerable(Of String),
                                                    ByVal tableName As String,
                                                    ByRef selectedSourcePath As String,
                                                    ByRef selectedPassword As String) As Boolean
        For Each candidatePath As String In sourceCandidates
            If String.IsNullOrWhiteSpace(candidatePath) OrElse Not File.Exists(candidatePath) Then
                Continue For
            End If

            For Each candidatePassword As String In passwordCandidates
                Try
                    Dim sourceConnection As String = BuildAccdbConnectionString(candidatePath, candidatePassword)
                    VerifyPhysicalSourceTable(sourceConnection, tableName)
                    selectedSourcePath = Path.GetFullPath(candidatePath)
                    selectedPassword = candidatePassword
                    Return True
                Catch
                End Try
            Next
        Next
        Return False
    End Function

    ''' <summary>
    ''' Filters the schema query to TABLE_NAME equal to tableName with type TABLE, so a linked or
    ''' absent table in the candidate throws IOException.
    ''' </summary>
    Private Shared Sub VerifyPhysicalSourceTable(ByVal sourceConnectionString As String, ByVal tableName As String)
        Using sourceConnection As New OleDbConnection(sourceConnectionString)
            sourceConnection.Open()
            Using schemaTable As DataTable = sourceConnection.GetOleDbSchemaTable(OleDbSchemaGuid.Tables,
                    New Object() {Nothing, Nothing, tableName, "TABLE"})
                If schemaTable Is Nothing OrElse schemaTable.Rows.Count = 0 Then
                    Throw New IOException("The source table was not found.")
                End If
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' This is the single-table counterpart of VerifyLinkedTables, and the caller has already
    ''' checked the name that goes into the SQL.
    ''' </summary>
    Private Shared Sub VerifyLinkedTable(ByVal companyConnectionString As String, ByVal tableName As String)
        Using connection As New OleDbConnection(companyConnectionString)
            connection.Open()
            Using command As New OleDbCommand("SELECT TOP 1 * FROM [" & tableName & "] WHERE 1=0", connection)
                command.ExecuteReader().Dispose()
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Share Deny None opens candidates without locking other users out. Persist Security Info
    ''' False keeps the password out of the connection string read back after Open. The password key
    ''' is added only when it is non-empty.
    ''' </summary>
    Private Shared Function BuildAccdbConnectionString(ByVal databasePath As String, ByVal password As String) As String
        Dim builder As New OleDbConnectionStringBuilder()
        builder.Provider = AccessProvider
        builder("Data Source") = databasePath
        builder("Persist Security Info") = False
        builder("Mode") = "Share Deny None"
        If Not String.IsNullOrEmpty(password) Then
            builder("Jet OLEDB:Database Password") = password
        End If
        Return builder.ConnectionString
    End Function

    ''' <summary>
    ''' DAO OpenDatabase takes the password in its connect argument as ;pwd=, and an empty password
    ''' gives an empty argument.
    ''' </summary>
    Private Shared Function BuildDaoPasswordToken(ByVal password As String) As String
        If String.IsNullOrEmpty(password) Then
            Return String.Empty
        End If
        Return ";pwd=" & password
    End Function

    ''' <summary>
    ''' Builds the Connect value that DAO stores on linked tables, in the form GetDaoConnectValue
    ''' parses back into DATABASE and PWD.
    ''' </summary>
    Private Shared Function BuildDaoLinkConnect(ByVal sourcePath As String, ByVal password As String) As String
        Dim connectString As String = ";DATABASE=" & sourcePath
        If Not String.IsNullOrEmpty(password) Then
            connectString &= ";PWD=" & password
        End If
        Return connectString
    End Function

    ''' <summary>
    ''' Splits on semicolons and returns the trimmed value of the first key=value segment whose key
    ''' matches, ignoring case. For example, key PWD in ;DATABASE=C:\x\pmsur01.accdb;PWD=ab gives
    ''' ab. Segments without = or starting with = are skipped, and a value containing ; is cut at
    ''' that character.
    ''' </summary>
    Private Shared Function GetDaoConnectValue(ByVal connect As String, ByVal key As String) As String
        If String.IsNullOrWhiteSpace(connect) Then
            Return String.Empty
        End If

        For Each segment As String In connect.Split(";"c)
            Dim separatorIndex As Integer = segment.IndexOf("="c)
            If separatorIndex <= 0 Then
                Continue For
            End If
            If String.Equals(segment.Substring(0, separatorIndex).Trim(), key, StringComparison.OrdinalIgnoreCase) Then
                Return segment.Substring(separatorIndex + 1).Trim()
            End If
        Next
        Return String.Empty
    End Function

    ''' <summary>
    ''' Absolute paths are only normalized, and relative ones are taken from the company file's
    ''' folder. For example, data\pmsur01.accdb beside C:\Co\pms01.accdb becomes
    ''' C:\Co\data\pmsur01.accdb. Invalid path text falls back to the trimmed input.
    ''' </summary>
    Private Shared Function ResolveLinkedSourcePath(ByVal companyPath As String, ByVal linkedSourcePath As String) As String
        If String.IsNullOrWhiteSpace(linkedSourcePath) Then
            Return String.Empty
        End If

        Try
            If Path.IsPathRooted(linkedSourcePath) Then
                Return Path.GetFullPath(linkedSourcePath)
            End If
            Return Path.GetFullPath(Path.Combine(Path.GetDirectoryName(companyPath), linkedSourcePath))
        Catch
            Return linkedSourcePath.Trim()
        End Try
    End Function

    ''' <summary>
    ''' Tests only the file-name prefix, ignoring the folder, so pmsur01.accdb and PMSUR_backup.mdb
    ''' both count.
    ''' </summary>
    Private Shared Function IsPmsUrPath(ByVal databasePath As String) As Boolean
        If String.IsNullOrWhiteSpace(databasePath) Then
            Return False
        End If

        Try
            Return Path.GetFileNameWithoutExtension(databasePath).StartsWith("pmsur", StringComparison.OrdinalIgnoreCase)
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Produces the full path without trailing separators for comparisons, and invalid path text
    ''' falls back to the trimmed input.
    ''' </summary>
    Private Shared Function NormalizePath(ByVal databasePath As String) As String
        If String.IsNullOrWhiteSpace(databasePath) Then
            Return String.Empty
        End If

        Try
            Return Path.GetFullPath(databasePath).TrimEnd(Path.DirectorySeparatorChar, Path.AltDirectorySeparatorChar)
        Catch
            Return databasePath.Trim().TrimEnd(Path.DirectorySeparatorChar, Path.AltDirectorySeparatorChar)
        End Try
    End Function

    ''' <summary>
    ''' Close errors are ignored so the release still happens, and ByRef lets ReleaseComObject clear
    ''' the caller's variable.
    ''' </summary>
    Private Shared Sub CloseDaoDatabase(ByRef database As Object)
        If database Is Nothing Then
            Exit Sub
        End If

        Try
            database.Close()
        Catch
        End Try
        ReleaseComObject(database)
    End Sub

    ''' <summary>
    ''' FinalReleaseComObject drops all wrapper references at once. Setting the caller's variable to
    ''' Nothing makes a second call return immediately, and non-COM values are simply cleared.
    ''' </summary>
    Private Shared Sub ReleaseComObject(ByRef value As Object)
        If value Is Nothing Then
            Exit Sub
        End If

        Try
            If Marshal.IsComObject(value) Then
                Marshal.FinalReleaseComObject(value)
            End If
        Catch
        End Try
        value = Nothing
    End Sub

End Class
