' Seeds the progress-report remark table with a fixed catalogue of remarks for the classes
' 'Nursery Lower', 'KG 1', 'KG 2', 'Primary' and 'Nursery Upper', as part of the partial form
' class frmUpdateDB. ProgressReportValues builds a single T-SQL batch in one string, with an
' existence guard wrapped around a long run of INSERT statements, and passes that string to
' ExecuteSQLStmt in one call. The guard makes the batch insert either every row or none, so
' calling it again against an already seeded database adds no duplicates. The file keeps no state
' of its own, and no call order is needed beyond having ExecuteSQLStmt available on the same
' class.
Imports Microsoft
Imports System.Data.SqlClient
Imports DataGridViewAutoFilter
Imports Microsoft.Reporting.WinForms

Partial Public Class frmUpdateDB
    Inherits Form

    ''' <summary>
    ''' Takes no arguments and returns nothing, so a caller gets no signal about whether rows were
    ''' inserted or skipped. It runs exactly one statement string and touches no form controls. Each
    ''' row supplies three columns. Remark_Type is the heading a remark is grouped under, for
    ''' example 'Gross Motor Skills'. Remark_Data is the remark text itself. Class_ID is the class
    ''' name stored as plain text, for example 'KG 1', not a numeric key. Any other columns of
    ''' tblProgressReport are left to their database defaults.
    ''' </summary>
    Private Sub ProgressReportValues()
        ' The IF NOT EXISTS test checks only for rows whose Class_ID is 'Nursery Lower'. It
        ' therefore decides for all five classes at once: if even one Nursery Lower row exists,
        ' nothing is inserted for any class. A row appended here therefore reaches only databases
        ' that have no Nursery Lower rows, and an existing database would need a separate
        ' statement. Every fragment ends with a space, because the pieces are joined by & with no
        ' separator. That keeps "BEGIN " followed by "INSERT" from fusing into "BEGININSERT". The
        ' final "End End" closes the inner BEGIN, which holds the inserts, and then the outer one.
        Dim upd_stmt As String = "BEGIN IF NOT EXISTS (select * from tblProgressReport where Class_ID = 'Nursery Lower') BEGIN " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Social and Emotional Development','Shares and takes turns','Nursery Lower') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Social and Emotional Development','Separates from parents without difficulty','Nursery Lower') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Social and Emotional Development','Shows confidence to join group discussions, songs and activities','Nursery Lower') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Social and Emotional Development','Approaches new activities with enthusiasm','Nursery Lower') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Social and Emotional Development','Cooperates with teacher','Nursery Lower') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Social and Emotional Development','Joins in play with peers','Nursery Lower') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Social and Emotional Development','Treats toys and materials with respect','Nursery Lower') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Social and Emotional Development','Respects feeling of others','Nursery Lower') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Readiness and Work Habits','Works independently','Nursery Lower') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Readiness and Work Habits','Able to solve problems without showing frustration','Nursery Lower') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Readiness and Work Habits','Follows directions and daily routines','Nursery Lower') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Readiness and Work Habits','Can switch easily from one activity to another','Nursery Lower') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Readiness and Work Habits','Follows directions to stand in line','Nursery Lower') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Readiness and Work Habits','Follows directions to sit in a circle','Nursery Lower') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Readiness and Work Habits','Is quite when necessary','Nursery Lower') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Readiness and Work Habits','Shows interest in classroom activities','Nursery Lower') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Readiness and Work Habits','Makes activity choices without teacher’s help','Nursery Lower') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Math and Reasoning','Recognises basic geometric shapes','Nursery Lower') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Math and Reasoning','Recognises colours','Nursery Lower') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Math and Reasoning','Understands the concept of size','Nursery Lower') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Gross Motor Skills','Can hop, jump and run','Nursery Lower') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Gross Motor Skills','Shows a good balance','Nursery Lower') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Gross Motor Skills','Throws and catches a ball','Nursery Lower') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Gross Motor Skills','Hops on one foot','Nursery Lower') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Fine Motor Skills','Show hand preference','Nursery Lower') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Fine Motor Skills','Hold writing material properly','Nursery Lower') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Fine Motor Skills','Pick and manipulates objects with ease','Nursery Lower') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Fine Motor Skills','Shows control with play dough and paint','Nursery Lower') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Language Development','Listens when others speak','Nursery Lower') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Language Development','Understands directions','Nursery Lower') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Language Development','Enjoys hearing stories','Nursery Lower') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Language Development','Speaks clearly enough for adults to understand','Nursery Lower') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Language Development','Has varied vocabulary','Nursery Lower') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Language Development','Has age appropriate language skills','Nursery Lower') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Social and Emotional Development','Shares and takes turns','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Social and Emotional Development','Expresses feeling in acceptable ways','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Social and Emotional Development','Shows confidence to join group discussions, songs and activities','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Social and Emotional Development','Approaches new activities with enthusiasm','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Social and Emotional Development','Interacts with and responds cooperatively to teacher','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Social and Emotional Development','Plays well with other children','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Social and Emotional Development','Treats toys and materials with respect','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Social and Emotional Development','Respects feeling of others','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Readiness and Work Habits','Works well independently','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Readiness and Work Habits','Able to solve problems without showing frustration','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Readiness and Work Habits','Follows directions and daily routines','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Readiness and Work Habits','Can switch easily from one activity to another','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Readiness and Work Habits','Attentive','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Readiness and Work Habits','Completes work within reasonable time','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Readiness and Work Habits','Is quite when necessary','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Readiness and Work Habits','Shows interest in classroom activities','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Readiness and Work Habits','Stays focus on task','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Readiness and Work Habits','Keeps hands to self','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Readiness and Work Habits','Displays self – control','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Readiness and Work Habits','Puts forth best efforts','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Readiness and Work Habits','Follows classroom procedures and routines','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Readiness and Work Habits','Uses materials appropriately','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Readiness and Work Habits','Helps put materials away','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Gross Motor Skills','Walks forward on a 1 foot line','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Gross Motor Skills','Walks backward','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Gross Motor Skills','Hops on both feet','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Gross Motor Skills','Balances on one foot','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Gross Motor Skills','Runs smoothly','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Gross Motor Skills','Walks and runs on tiptoes','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Gross Motor Skills','Rolls ball to target','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Gross Motor Skills','Throws beanbag to target','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Gross Motor Skills','Throws ball with control','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Gross Motor Skills','Catches ball','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Gross Motor Skills','Beginning to clap in rhythm','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Fine Motor Skills','Holds pencil or crayon correctly','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Fine Motor Skills','Can use scissors with some control','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Fine Motor Skills','Colours with control in a defined area','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Fine Motor Skills','Assembles puzzles (6 piece)','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Fine Motor Skills','Traces various lines','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Fine Motor Skills','Traces around a template','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Fine Motor Skills','Correctly writes names','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Language Development, Vocabulary and Memory Skills','Sates First, middle and last names','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Language Development, Vocabulary and Memory Skills','States age','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Language Development, Vocabulary and Memory Skills','Stays on topic','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Language Development, Vocabulary and Memory Skills','Recognizes first name in print','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Language Development, Vocabulary and Memory Skills','Demonstrates adequate vocabulary development','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Language Development, Vocabulary and Memory Skills','Speaks clearly, accurately and fluently with appropriate vocabulary','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Language Development, Vocabulary and Memory Skills','Confident to express self verbally in public','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Language Development, Vocabulary and Memory Skills','Memorizes and repeats simple rhymes and songs','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Language Development, Vocabulary and Memory Skills','Identifies missing objects (4 objects)','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Language Development, Vocabulary and Memory Skills','Identifies two objects that are alike ( 5 objects)','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Language Development, Vocabulary and Memory Skills','Engages in conversations','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Language Development, Vocabulary and Memory Skills','Orders 3 pictures in sequence','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Comprehension','Understand directional / positional words','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Comprehension','Understands and follows directions','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Comprehension','Responds to a story by asking questions','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Comprehension','Able to retell story','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Comprehension','Uses illustrations to understand stories','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Numeracy','Route counts to 50','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Numeracy','Identifies 1-30 randomly','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Numeracy','Recognises differences and similarities','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Numeracy','Understands all, some, none, empty, full','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Numeracy','Creates simples patterns','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Numeracy','Counts objects to 20','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Numeracy','Writes 1-50','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Numeracy','Counts by 10 -100','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Phonics/Phonological Awareness','Understands that letters make sounds','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Phonics/Phonological Awareness','Differentiates between vowels and consonants','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Phonics/Phonological Awareness','Beginning sounds','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Phonics/Phonological Awareness','Phoneme blending','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Phonics/Phonological Awareness','Final sounds','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Phonics/Phonological Awareness','Blending onset and rimes','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Phonics/Phonological Awareness','Segmenting onsets and rimes','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Writing','Writes own name first and last','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Writing','Write the letters of the alphabet (lowercase)------/26','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Writing','Writes the letters of the alphabet (uppercase)----/26','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Writing','Has control of penmanship','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Writing','Writes legibly','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Farm Animals','Identifies most farm animals','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Farm Animals','Can name farm animals','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Farm Animals','Knows the sound the animals make','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Farm Animals','Can name young ones of farm animals','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Farm Animals','Understand why animals are classified as farm animals','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Day and Night','Knows the difference between day and night','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Day and Night','Identifies objects and activities peculiar to day/night','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Day and Night','Names nocturnal and diurnal animals','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Day and Night','Knows the importance of the sun and the moon','KG 1') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Social and Emotional Development','Shares and takes turns','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Social and Emotional Development','Expresses feeling in acceptable ways','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Social and Emotional Development','Shows confidence to join group discussions, songs and activities','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Social and Emotional Development','Approaches new activities with enthusiasm','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Social and Emotional Development','Interacts with and responds cooperatively to teacher','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Social and Emotional Development','Plays well with other children','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Social and Emotional Development','Treats toys and materials with respect','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Social and Emotional Development','Respects feeling of others','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Readiness and Work Habits','Works well independently','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Readiness and Work Habits','Able to solve problems without showing frustration','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Readiness and Work Habits','Follows directions and daily routines','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Readiness and Work Habits','Can switch easily from activity to another','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Readiness and Work Habits','Attentive','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Readiness and Work Habits','Completes work within reasonable time','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Readiness and Work Habits','Is quite when necessary','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Readiness and Work Habits','Shows interest in classroom activities','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Readiness and Work Habits','Stays focus on task','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Readiness and Work Habits','Keeps hands to self','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Readiness and Work Habits','Displays self – control','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Readiness and Work Habits','Puts forth best efforts','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Readiness and Work Habits','Follows classroom procedures and routines','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Readiness and Work Habits','Uses materials appropriately','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Readiness and Work Habits','Helps put materials','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Gross Motor Skills','Walks forward on a 1 foot line','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Gross Motor Skills','Walks backward','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Gross Motor Skills','Hops on both feet','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Gross Motor Skills','Balances on one foot','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Gross Motor Skills','Runs smoothly','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Gross Motor Skills','Walks and runs on tiptoes','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Gross Motor Skills','Rolls ball to target','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Gross Motor Skills','Throws beanbag to target','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Gross Motor Skills','Throws ball with control','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Gross Motor Skills','Catches ball','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Gross Motor Skills','Beginning to clap in rhythm','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Fine Motor Skills','Holds pencil or crayon correctly','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Fine Motor Skills','Can use scissors with some control','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Fine Motor Skills','Colours with control in a defined area','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Fine Motor Skills','Strings beads','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Fine Motor Skills','Assembles puzzles (10 piece)','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Fine Motor Skills','Uses correct letter slanting/stroking','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Fine Motor Skills','Writes legibly','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Fine Motor Skills','Correctly writes names','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Language Development Vocabulary and Memory Skills','States First, middle and last names','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Language Development Vocabulary and Memory Skills','States age','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Language Development Vocabulary and Memory Skills','Stays on topic','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Language Development Vocabulary and Memory Skills','Recognizes first name in print','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Language Development Vocabulary and Memory Skills','Demonstrates adequate vocabulary development','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Language Development Vocabulary and Memory Skills','Speaks clearly, accurately and fluently with appropriate vocabulary','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Language Development Vocabulary and Memory Skills','Confident to express self verbally in public','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Language Development Vocabulary and Memory Skills','Memorizes and repeats simple rhymes and songs','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Language Development Vocabulary and Memory Skills','Identifies missing objects (8 objects)','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Language Development Vocabulary and Memory Skills','Identifies two objects that are alike (8 objects)','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Language Development Vocabulary and Memory Skills','Engages in conversations','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Language Development Vocabulary and Memory Skills','Orders  pictures in sequence','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Language Development Vocabulary and Memory Skills','Uses new words in a variety of ways','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Comprehension','Understand directional / positional words','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Comprehension','Understands and follows directions','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Comprehension','Responds to a story by asking questions','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Comprehension','Able to retell story','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Comprehension','Uses illustrations to understand stories','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Comprehension','Answers questions based on text read or listened to','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Comprehension','Looks back in text for answers','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Concept Of Print','Has awareness that print represents spoken language and conveys meaning','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Concept Of Print','Identifies parts of a book and functions','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Concept Of Print','Understands the concept of letter/word/sentence','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Phonics/Phonological Awareness','Understands that letters make sounds','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Phonics/Phonological Awareness','Differentiates between vowels and consonants','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Phonics/Phonological Awareness','Beginning sounds','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Phonics/Phonological Awareness','Phoneme blending','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Phonics/Phonological Awareness','Final sounds','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Phonics/Phonological Awareness','Blending onset and rimes','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Phonics/Phonological Awareness','Segmenting onsets and rimes','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Phonics/Phonological Awareness','Segments and blends syllables in spoken words','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Phonics/Phonological Awareness','Understand the alphabetic principle that spoken words are made up of sequence of sounds and represented by letters','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Reading','Applies decoding skills to pronounce words','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Reading','Reads fluently','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Reading','Reads well by paying attention to punctuations','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Reading','Learns and applies comprehension strategies to read text','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Reading','Recognises regular and irregular sight words','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Mathematics','Identifies basic shapes','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Mathematics','Identifies eight basic colours and spells them','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Mathematics','Identifies opposites','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Mathematics','Counts objects accurately','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Mathematics','Addition','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Mathematics','Subtraction','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Writing','Has control of penmanship','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Writing','Writes legibly with control over letter size and form, letter slant letter word and sentence spacing','KG 2') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Reading','Has an awareness that print represent spoken language and conveys meaning','Primary') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Reading','Understands all the parts of a book and functions','Primary') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Reading','Understands the concept of letter, word and sentence','Primary') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Reading','Recognises the use of capitalization and punctuation','Primary') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Reading','Segments and blends spoken words','Primary') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Reading','Applies decoding skills to pronounce words','Primary') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Reading','Applies knowledge of speech sounds to decode','Primary') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Reading','Reads aloud with accuracy, comprehension and pays attention to punctuation','Primary') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Writing','Writing is organised clear and on point','Primary') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Writing','Learns and applies grammar skills','Primary') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Writing','Uses appropriate language structure','Primary') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Writing','Applies language skills in written language','Primary') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Writing','Transfers knowledge of spelling patterns to improve writing','Primary') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Writing','Uses the writing process (prewriting, drafting, revising, editing, publishing)','Primary') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Writing','Writes legibly','Primary') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Speaking and Listening Skills','Clearly expresses ideas','Primary') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Speaking and Listening Skills','Demonstrates listening skills','Primary') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Speaking and Listening Skills','Extends (Adding value /meaning to discussion)','Primary') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Speaking and Listening Skills','Views media with purpose to demonstrate meaning of message','Primary') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Mathematics','Uses numbers for counting, ordering, comparing and labelling objects in the physical world','Primary') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Mathematics','Understands place Value','Primary') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Mathematics','Counts and performs computations with money','Primary') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Mathematics','Knows basic number facts','Primary') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Mathematics','Identifies, classifies and describes 2D and 3 D shapes','Primary') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Mathematics','Understands geometric concepts','Primary') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Mathematics','Selects and uses measurement tools appropriately','Primary') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Mathematics','Recognises and expands patterns','Primary') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Mathematics','Reads, interprets and construct displays of data','Primary') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Mathematics','To the hour','Primary') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Mathematics','To the half - hour','Primary') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Mathematics','To the quarter – hour','Primary') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Mathematics','To the five minute – hour','Primary') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Mathematics','To the minute hour','Primary') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Mathematics','Addition','Primary') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Mathematics','Subtraction','Primary') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Mathematics','Multiplication','Primary') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Mathematics','Division','Primary') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Mathematics','Explains mathematical reasoning clearly','Primary') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Mathematics','Orally','Primary') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Mathematics','In written form','Primary') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Mathematics','Work is organised and easy to follow','Primary') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Science','Displays curiosity during Investigation','Primary') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Science','Represents observation through drawings, recording data and writing','Primary') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Science','Identifies and uses science vocabulary','Primary') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Science','Identifies and uses science tools','Primary') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Science','Identifies and uses science technologies for explorations','Primary') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Science','Makes connections with everyday life','Primary') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Social Studies (History Geography)','Interprets and applies information about people, Geography and Environment','Primary') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Social Studies (History Geography)','Interprets and applies information about culture, history and perspectives','Primary') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Social Studies (History Geography)','Recognises the implications of economics, technology and innovation on society','Primary') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Social Studies (History Geography)','Displays understanding of basic concepts of civics, government and human rights','Primary') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Arts','Displays efforts and positive attitude','Primary') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Arts','Gain Skills','Primary') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Swimming','Displays efforts and positive attitude','Primary') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Swimming','Gain Skills','Primary') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Piano Lessons','Displays efforts and positive attitude','Primary') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Piano Lessons','Gain Skills','Primary') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Foreign Language (French)','Displays efforts and positive attitude','Primary') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Foreign Language (French)','Gain Skills','Primary') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Behaviour Affecting All Learning','Follows oral directions','Primary') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Behaviour Affecting All Learning','Follows written direction','Primary') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Behaviour Affecting All Learning','Works carefully','Primary') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Behaviour Affecting All Learning','Works neatly','Primary') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Behaviour Affecting All Learning','Completes class work on time','Primary') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Behaviour Affecting All Learning','Listens and is attentive','Primary') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Behaviour Affecting All Learning','Stays on task','Primary') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Behaviour Affecting All Learning','Uses time effectively','Primary') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Behaviour Affecting All Learning','Uses room resources appropriately','Primary') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Behaviour Affecting All Learning','Completes and returns homework','Primary') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Behaviour Affecting All Learning','Is self - directed','Primary') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Behaviour Affecting All Learning','Is self – motivated','Primary') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Behaviour Affecting All Learning','Demonstrates organisational skills','Primary') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Social and Emotional Development','Shares and takes turns','Nursery Upper') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Social and Emotional Development','Separates from parents without difficulty','Nursery Upper') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Social and Emotional Development','Shows confidence to join group discussions, songs and activities','Nursery Upper') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Social and Emotional Development','Approaches new activities with enthusiasm','Nursery Upper') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Social and Emotional Development','Cooperates with teacher','Nursery Upper') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Social and Emotional Development','Joins in play with peers','Nursery Upper') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Social and Emotional Development','Treats toys and materials with respect','Nursery Upper') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Social and Emotional Development','Respects feeling of others','Nursery Upper') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES('Readiness and Work Habits','Works independently','Nursery Upper') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES('Readiness and Work Habits','Able to solve problems without showing frustration','Nursery Upper') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES('Readiness and Work Habits','Follows directions and daily routines','Nursery Upper') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES('Readiness and Work Habits','Can switch easily from one activity to another','Nursery Upper') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES('Readiness and Work Habits','Follows directions to stand in line','Nursery Upper') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES('Readiness and Work Habits','Follows directions to sit in a circle','Nursery Upper') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES('Readiness and Work Habits','Is quite when necessary','Nursery Upper') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES('Readiness and Work Habits','Shows interest in classroom activities','Nursery Upper') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES('Readiness and Work Habits','Makes activity choices without teacher’s help','Nursery Upper') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES('Readiness and Work Habits','Keeps hands to self','Nursery Upper') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES('Readiness and Work Habits','Displays self - control','Nursery Upper') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Math and Reasoning','Recognises basic geometric shapes','Nursery Upper') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Math and Reasoning','Recognises colours','Nursery Upper') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Math and Reasoning','Understands the concept of size','Nursery Upper') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Gross Motor Skills','Can hop, jump and run','Nursery Upper') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Gross Motor Skills','Shows a good balance','Nursery Upper') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Gross Motor Skills','Throws and catches a ball','Nursery Upper') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Gross Motor Skills','Hops on one foot','Nursery Upper') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Fine Motor Skills','Show hand preference','Nursery Upper') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Fine Motor Skills','Holds writing material properly','Nursery Upper') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Fine Motor Skills','Picks and manipulates objects with ease','Nursery Upper') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Fine Motor Skills','Shows control with play dough and paint','Nursery Upper') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Fine Motor Skills','Strings beads','Nursery Upper') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Fine Motor Skills','Draws recognisable objects','Nursery Upper') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Language Development','States name when asked','Nursery Upper') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Language Development','States age','Nursery Upper') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Language Development','Listens when others speak','Nursery Upper') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Language Development','Understands directions','Nursery Upper') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Language Development','Enjoys hearing stories','Nursery Upper') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Language Development','Speaks clearly enough for adults to understand','Nursery Upper') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Language Development','Has varied vocabulary','Nursery Upper') " & _
"INSERT INTO tblProgressReport(Remark_Type,Remark_Data,Class_ID) VALUES ('Language Development','Has age appropriate language skills','Nursery Upper') " & _
"End End"
        ' The whole batch, with the guard and every INSERT, is handed to ExecuteSQLStmt as a
        ' single string in one call rather than one call per row. The existence check and the
        ' inserts therefore travel together. Any change to the guard or to the rows happens in the
        ' string above, not here.
        ExecuteSQLStmt(upd_stmt)
    End Sub

End Class
