''' <summary>
''' Holds the program's user-facing texts, mostly Arabic, as public shared fields that other code
''' reads by name. The fields are neither Const nor ReadOnly, so any code can reassign a text at run
''' time, and every later reader in the process sees the new value. No text here contains the \\n\\
''' tokens that MessageShowCls.strReplaceParams fills in, so each is shown as written unless a
''' caller joins more text to it.
''' </summary>
Public Class Dalvatra
    ''' <summary>
    ''' Licence notice whose wording ties pressing a continue button to acceptance of a signed
    ''' licence; the leading and trailing spaces are part of the value.
    ''' </summary>
    Public Shared CopyRights As String = " بالضغط على زر متابعة فانت تقر أنك تقوم بإستعمال البرنامج بترخيص وفق عقد موقع بينك و بين مالك البرنامج,وبخلاف ذلك فأنت مخالف للقانون و تعرض نفسك للمسائلة القانونية,    جميع الحقوق محفوظة 2012   للإتصال 123 45 67 89 +000 "

    ''' <summary>
    ''' Declared without an As clause, so the field's type is Object, not String; the text is
    ''' English while its neighbours are Arabic.
    ''' </summary>
    Public Shared TotalRecoredCasesNoOver200 = "the recored is over 200"
    Public Shared Exists As String = "السجل موجود في قاعدة البيانات"


    Public Shared FileNitExits_SaveFirst As String = "لاظهار الملف الرجاء حفظ المعلومات بالصفحه الرئيسية"
    ''' <summary>
    ''' Tells the user that an alert cannot be added until an existing database record is chosen.
    ''' </summary>
    Public Shared MustCaseExists As String = " لا تستظيع اضافة تنبيه قبل اختيار سجل موجود في قاعدة البيانات"
    Public Shared NotExists As String = "السجل غير موجود في قاعدة البيانات"
    ''' <summary>
    ''' Refuses fetching a case the user has no permission for; GroupNotMatch, which follows,
    ''' refuses linking a case.
    ''' </summary>
    Public Shared CantAccessExculsiveCase As String = "ليس لديك صلاحية لإحضار هذه القضية"
    Public Shared GroupNotMatch As String = "لا يمكن ربط هذه القضية"
    ''' <summary>
    ''' Bench validation texts: a chief is already assigned, a judge must be chosen, and the judge
    ''' is already present.
    ''' </summary>
    Public Shared ChiefExists As String = " يوجد هناك رئيس معين مسبقا "
    Public Shared NoJudgesSelected As String = "بجب اختيار قاضي"
    Public Shared JudgesExists As String = "القاضي موجود مسبقا"

    Public Shared NoChiefJudgesSelected As String = "يجب تعيين رئيس"
    Public Shared NumberOfAppearanceLessEqualThan As String = "لقد وصلت إلى الحد الأعلى لعدد القضاة المسموح بهم في هذة المحكمة"
    Public Shared SaveSucessfully As String = "تمت العملية بنجاح"
    Public Shared AppearanceMustBeSaved As String = "يجب تحديد هيئة للقضية اولا"
    Public Shared NoAppearanceDefined As String = "لا نوجد هيئة معرفة لتلك المحكمة"
    Public Shared NameExists As String = "اسم المشارك موجود مسبقا"
    ''' <summary>
    ''' Ends with the question "do you want to save it?", so it fits a yes/no prompt such as
    ''' MessageShowCls.ShowDialog rather than an OK-only box.
    ''' </summary>
    Public Shared NameNotExists As String = "اسم المشارك غير موجود في قاعدة البيانات ,هل تريد حفظه؟"
    ''' <summary>
    ''' Ends mid-phrase ("... a case will be created with number ") with a trailing space, so it
    ''' reads as the start of a sentence that text joined after it completes.
    ''' </summary>
    Public Shared CreateANewCase As String = "السجل غير موجود , سوف يتم انشاء قضية برقم "
    Public Shared AtleastOneWord As String = "عل الاقل يجب اضافة مقطع واحد "
    ''' <summary>
    ''' Party-role texts: a participant cannot be both opposing lawyer and office, and the fields
    ''' that follow name which kind of participant must be chosen.
    ''' </summary>
    Public Shared LawyerMustBeDefendOrPlaintiff As String = " لا يمكن تعين مشارك بأنه محامي خصم و مكتب معا "
    Public Shared LawyerOfficeIsRequired As String = "يجب اختيار محامي مكتب"
    Public Shared LawyerIsRequired As String = "يجب اختيار محامي خصم"
    Public Shared CompanyIsRequired As String = "يجب اختيار شركة "
    Public Shared NUserIsRequired As String = "يجب اختيار طرف و ليس محامي"
    Public Shared NUserIsRequiredNotOffice As String = "يجب اختيار طرف و ليس موظف مكتب"
    Public Shared AmountLargethanRemain As String = "القيمة اكبر من المبلغ المتبقي"
    ''' <summary>
    ''' Ends at "the total of payments is larger by", leaving the amount to follow.
    ''' </summary>
    Public Shared AmountLargethanOrginal As String = "مجموع الدفعات اكبر ب"
    Public Shared NoPrivileges As String = "ليس لديك صلاحية لفتح هذه الشاشة"
    Public Shared DBChanged_Case As String = "قاعدة البيانات قد تغيرت الرجاء إعادة إحضار القضية"
    Public Shared GridIsEmpty As String = "لا توجد معلومات للحفظ"
    ''' <summary>
    ''' Rejects a journal entry whose total debit differs from its total credit.
    ''' </summary>
    Public Shared TransNotBalanced As String = "القيد غير متوازن, مجموع المدين لا يساوي مجموع الدائن"
    Public Shared FinYearExists As String = "خطأ,  يجب ان يكون هناك سنة ماليه واحدة مفعلة فقط"

    Public Shared CaseStautsMustBeChosen As String = "يجب تحديد حالة للقضية "
    Public Shared CaseTypeMustBeChosen As String = "يجب تحديد نوع القضية "

    Public Shared ConfirmOnlyClientInfo As String = " لا يوجد أطراف مسجلة, هل تريد فقط استخدام معلومات الموكل؟"
    ''' <summary>
    ''' Also declared without an As clause, so it is typed Object; it holds an English yes/no
    ''' question.
    ''' </summary>
    Public Shared Confirm_DocSearch_Rigster = "Want to Register Doc Search?"
    Public Shared ConfirmCancle As String = "سوف يتم الغاء المدخلات ,هل انت متأكد؟"
    Public Shared OpenCreatedFile As String = "تم إنشاء الملف .هل تريد عرضه؟"
    Public Shared CaseCustomNotFound As String = "لا توجد قضية بهذا الكود"

    ''' <summary>
    ''' From here to ConfirmCaseUnlink, each text ends in "are you sure?" and suits a yes/no dialog.
    ''' </summary>
    Public Shared ConfirmExits As String = "سوف يتم الغاء أي مدخلات جديدة لم يتم حفظها,هل انت متأكد؟"
    Public Shared ConfirmDelete As String = " سوف يتم حذف السجل ,هل انت متأكد؟"
    ''' <summary>
    ''' The two posting confirmations differ: the first warns that the invoice can then be neither
    ''' cancelled nor edited, the second only that it cannot be edited.
    ''' </summary>
    Public Shared ConfirmPostNoDeleteUpdate As String = " سوف يتم إصدار الفاتورة و لن تسطيع الغائها و تعديلها ,هل انت متأكد؟"
    Public Shared ConfirmPostNoUpdate As String = " سوف يتم إصدار الفاتورة و لن تستطيع تعديلها ,هل انت متأكد؟"
    Public Shared ConfirmPostPayment As String = " سوف يتم إصدار الدفعة ,هل انت متأكد؟"
    Public Shared ConfirmCaseDelete As String = " سوف يتم حذف القضية ,هل انت متأكد؟"
    Public Shared ConfirmCaseUnlink As String = " سوف يتم فك ربط هذة القضية ,هل انت متأكد؟"
    Public Shared RequiredField As String = "هذا الحقل إلزامي"
    Public Shared RequiredField_Folder As String = "يجب اختيار ملف"

    Public Shared UsedInSystem As String = "لا يمكن حذف هذا السجل لأنه مستخدم في النظام"
    ''' <summary>
    ''' Starts with " active, will be closed, are you sure?", so it reads as the tail of a sentence
    ''' whose subject is put before it.
    ''' </summary>
    Public Shared ClosingForm As String = " فعالة, سوف يتم إغلاقها, هل انت متأكد؟ "
    Public Shared NoJudgeSelected As String = "بجب اختيار قاضي اولا"
    Public Shared NoAppealSelected As String = "بجب اختيار هيئة اولا"
    Public Shared AppealIsExits As String = "الهيئة مختار مسبقا"
    Public Shared OneAppealMustBeSelected As String = "لقد وصلت إلى الحد الأعلى لعدد الهيئات المسموح اضافته الى القضية"
    Public Shared PartyTypeRequired As String = "صفة الطرف الزامية"
    ''' <summary>
    ''' Warns that restoring a backup loses everything saved after that backup.
    ''' </summary>
    Public Shared RestoreConfirm As String = "سوف يتم استعادة البيانات من نسخة احتياطية , سوف يتم فقدان كل المعلومات التي حفطت بعد النسخة الاحتياطية هل انت متأكد؟"
    Public Shared DataRestoredSucess As String = "تم استعادة البيانات بنجاح"
    Public Shared DataBackupSucess As String = "تم حفظ نسخة احتياطية بنجاح"

    ''' <summary>
    ''' The count 2000 is fixed inside the text; nothing in this class ties it to an actual query
    ''' limit.
    ''' </summary>
    Public Shared ResultsExceed As String = "وقد تم استرجاع 2000 سجل لأنه تجاوز الحد المسموح به,الرجاء تعبئة بعض عناصر البحث "
    Public Shared MustAddOneFilterAtLeast As String = "على الاقل يجب تعبئة عنصر واحد من عناصر البحث"
    ''' <summary>
    ''' VB string literals have no escape sequences, so the backslash between the two words is shown
    ''' as is.
    ''' </summary>
    Public Shared ChangeFromNewToInProgress As String = "سوف يتم تغير الحاله المهمة\الرسالة من جديد إلى قيد التنفيذ"
    Public Shared ChangeFromInProgressToComplete As String = " سوف يتم تغير الحاله المهمة\الرسالة  من قيد التنفيذ إلى مكتملة "
    Public Shared AtleastOnePartyMustSave As String = " يحب حفظ على الأقل طرف واحد "
    Public Shared CantDeleteHardCodedData As String = "لا يمكن إلغاء هذا السجل من النظام "
    Public Shared DataselectedWillBeDeleted As String = "سوف يتم الغاء المعلومات المختارة, هل انت منأكد؟"
    Public Shared DoYouWantToLink As String = "سوف يتم ربط العمل\القضية, هل انت منأكد؟"
    Public Shared OrginalPartyWillBeDeleted As String = "سوف يتم الغاء الأطراف الاصليين, هل انت منأكد؟"
    ''' <summary>
    ''' Password-change texts: the new password and its confirmation differ, and the old password
    ''' does not match the stored one.
    ''' </summary>
    Public Shared PasswordConfirm As String = "كلمة السر الجديدة غير متطابقة مع تاكيد كلمة السر"
    Public Shared PasswordOldNotmatch As String = "كلمة السر القديمة ليست متطابقة مع قاعدة البيانات"
    Public Shared DeleteSucessfully As String = "تم الإلغاء بنجاح"


    Public Shared Operation_Not_Complete As String = "لم تكتمل العملية"
    Public Shared ErrorMsg As String = "لقد حدث خطأ"
    Public Shared InvoiceIsEmpty As String = "الفاتورة ليس فيها محتوى"
    Public Shared InvoiceNotPosted As String = "الفاتورة ليست مرحلة "
    Public Shared NotPosted As String = "العملية ليست مرحلة "
    ''' <summary>
    ''' Total exceeds the invoice value; AmountLargethanRemain, earlier, compares against the
    ''' remaining amount instead.
    ''' </summary>
    Public Shared TotalPaymentLager As String = "المجموع أكبر من قيمة الفاتورة "
    Public Shared WanaAddPartiesFromRelatedCase As String = "هل تريد نقل الاطراف من القضية المرتبطة"

    Public Shared ExceedFtpServer_Limit As String = "تجاوزت الحد المسموح لك في النظام"

    Public Shared ConfirmInsertINVOICE As String = "سوف يتم إنشاء فاتورة ,هل انت متأكد؟"
    ''' <summary>
    ''' Deletion refusals for fully paid invoices, partly paid invoices and issued payments.
    ''' </summary>
    Public Shared CantDeletePaidINV As String = "لا تستطيع إلغاء فاتورة مدفوعة"
    Public Shared CantDeletePartialNV As String = "لا تستطيع إلغاء فاتورة مدفوع جزء منها"
    Public Shared CantDeletePostedPayment As String = "لا تستطيع إلغاء دفعة تم اصدارها"
End Class
