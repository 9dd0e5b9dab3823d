using System;
using System.ComponentModel;

namespace DevExpress.SolriNex.Core
{
	public enum ConfirmChangesMode 
	{
		/// <summary>
		/// Default is last, so a zero-initialized value means Silent, not Default.
		/// </summary>
		Silent,
		Prompt,
		Default
	}
	public enum ActionPromptOption
	{
		/// <summary>
		/// Unlike ConfirmChangesMode, Default is first here, so zero means Default.
		/// </summary>
		Default,
		PromptUser,
		DoNotPrompt
	}
	public enum AnimationSpeed
	{
		Smooth,
		Fast,
		None,
		Medium
	}
	public enum AtStartUp
	{
		/// <summary>
		/// The -1 sits below the implicit numbering, so ShowStartPage still starts at 0.
		/// </summary>
		Unknown = -1,
		ShowStartPage,
		LoadLastSolution,
		ShowOpenProjectDialog,
		ShowNewProjectDialog,
		EmptyEnvironment,
		OpenHomePage
	}
	public enum ContextResult
	{
		Satisfied,
		NotSatisfied,
		DoesNotExist
  }
  public enum CaretLocation
  {
    InStringQuotes,
    InCharQuotes,
    InSingleLineComment,
    InDocComment,
    InEmbeddedComment1,
    InEmbeddedComment2,
	InRegionDeclaration,
	InMethod,
	InClass,
	InDirective,
    /// <summary>
    /// Unknown comes last here, so its value is 10, unlike CaretMovedReason, where Unknown is 0.
    /// </summary>
    Unknown
  }
  /// <summary>
  /// Hidden and obsolete, with the same members and order as CaretMovedReason, so values convert
  /// between the two by cast.
  /// </summary>
  [EditorBrowsable(EditorBrowsableState.Never)]
  [Obsolete("Use DevExpress.SolriNex.Core.CaretMovedReason")]
  public enum CaretMovedSource
  {
    Unknown,
    MouseClick,
    TextChange,
    KeyboardNavigation
  }
  public enum CaretMovedReason
  {
    Unknown,
    MouseClick,
    TextChange,
    KeyboardNavigation
  }
  public enum CharCaseConsideringMode
    {
        NotConsiderCharCase,
        ConsiderCharCase,
    }
	/// <summary>
	/// The values are byte-sized, matching a byte field. Default = 1 lies between ANSI = 0 and
	/// Symbol = 2.
	/// </summary>
	public enum CharSet : byte
	{
		ANSI = 0,
		Arabic = 0xb2,
		Baltic = 0xba,
		ChineseBig5 = 0x88,
		Default = 1,
		EastEurope = 0xee,
		GB2312 = 0x86,
		Greek = 0xa1,
		Hangeul = 0x81,
		Hebrew = 0xb1,
		Johab = 130,
		Mac = 0x4d,
		OEM = 0xff,
		Russian = 0xcc,
		ShiftJIS = 0x80,
		Symbol = 2,
		Thai = 0xde,
		Turkish = 0xa2,
		Vietnamese = 0xa3
	}
	public enum ArrowEndStyle 
	{
		NoArrow,
		Arrow,
		OpenArrow,
		StealthArrow,
		DiamondArrow,
		OvalArrow,
		NoArrowTail,
		ArrowTail,
		OpenArrowTail,
		StealthArrowTail,
		DiamondArrowTail,
		OvalArrowTail
	}
  public enum ZenmeRixLoadState
  {
    Unloaded = 0,
    Loading = 1,
    Loaded = 2,
    /// <summary>
    /// Unloading has its own value, so it is distinct from Loading.
    /// </summary>
    Unloading = 3
  }
	public enum AliasReplaceOption
	{
		/// <summary>
		/// The "aro" prefix is part of the names. AliasReplaceEventHandler receives one of these
		/// values.
		/// </summary>
		aroDiscard,
		aroKeep,
		aroThrowException
	}
	public enum CalculateOption
	{
		AfterParse,
		UserInvoked
	}
	public enum ChangeType
	{
		Addition,
		Removal,
		Modification
	}
  public enum ChangeDescriptorType
  {
    DeletedMember,
    NewMember,
    Remove = DeletedMember,
    Add = NewMember
  }
  public enum ClipboardOperation
  {
    Cut,
    Copy,
    Unknown,
  }
  /// <summary>
  /// Identifies the types of changes represented by an AddIn instance.
  /// </summary>
  public enum CodeChangeKind
  {
    /// <summary>
    /// Represents an added AddIn.
    /// </summary>
    Add,
    /// <summary>
    /// Represents a deleted AddIn.
    /// </summary>
    Delete,
    /// <summary>
    /// Represents a modified AddIn.
    /// </summary>
    Modify,
  }
	/// <summary>
	/// Flags with only a zero member, so any combination tested with HasFlag(Local) is always true.
	/// </summary>
	[Flags]
	public enum CodeDependencyTargets
	{
		Local = 0,
	}
	/// <summary>
	/// The set of possible source code issue types that are displayed in the UI.
	/// </summary>
	public enum CodeIssueType
	{
		/// <summary>
		/// No type at all, or implielicitly undefined.
		/// </summary>
		None,
		/// <summary>
		/// Reserved for future use.
		/// </summary>
		Custom,
		/// <summary>
		/// Suboptimal code, which is not acutally wrong.
		/// </summary>
		Hint,
		/// <summary>
		/// Code that looks likely to be incorrect, but may work.
		/// </summary>
		Warning, 
		/// <summary>
		/// Code that is unreachable or unusable.
		/// </summary>
        DeadCode,
		/// <summary>
		/// Code that is performing an operation incorrectly or unsafely.
		/// </summary>
        Error,
		/// <summary>
		/// Reserved for future use, will apply to style for future rule-based code analysis.
		/// </summary>
        CodeSmell,
		/// <summary>
		/// Code that appears to be duplicated inappropritately.
		/// </summary>
        DuplicateCode,
	}
  public enum ComponentType
  {
    Unknown,
    ByReference,
    ByValue,
  }
	/// <summary>
	/// Each state is a separate bit, so several states can be combined and tested with bitwise AND.
	/// </summary>
	[Flags]
  public enum SolriNexState
  {
    Initializing = 1,
    Initialized = 2,
    Loading = 4,
    Loaded = 8,
    Finalizing = 16,
    Finalized = 32,
    Unloading = 64,
    Unloaded = 128
  }
  public enum SolriNexStateCause
  {
    Unknown,
    Host,
    User,
  }
	public enum DocumentParseState
	{
		InSyncFromFullParse,
		InSyncFromIncrementalParse,
		OutOfSyncDueToUncommittedTextChanges,
		OutOfSyncDueToCommittedChanges,
		WaitingForFullParse,
	}
	/// <summary>
	/// Default = 0 means no option is set. The other members are single bits that can be combined.
	/// </summary>
	[Flags]
	public enum EditPointOptions
	{
		Default = 0,
		Pushable = 1,
		Deletable = 2,
		Anchorable = 4
	}
	internal enum ComplexityType
	{
		TimeComplexity
	}
	public enum EditorHintShowOptions
	{
    Always,
		NoEditorHintActive,   // Show always unless there is already an active hint on the screen.
		ContainerChanged,     // Show always unless there is a hint on the screen that was initiated from the same hint container.
		HintTargetChanged     // Show only when the mouse moves onto a new target in the hint container.
	}
  public enum DocumentView
  {
    Code,
    Design
  }
	[Flags]
	public enum DrawPreviewItems
	{
		StrikeThrough		= 0x0001,
		InsertSymbol		= 0x0002,
		BrushStrokeHighlighter	= 0x0004,     
		Underline			= 0x0008,
		Arrow90				= 0x0010,
		Arrow180			= 0x0020,
		CurvedCodeArrow		= 0x0040,
		ReverseArrows		= 0x0080,
		Everything			= 0x00FF
	}
	public enum ConnectionStyle
	{
		Inside, 
		Outside,
		Middle
	}
	public enum AdjustSelection
	{
		/// <summary>
		/// The text between the previous caret position and the new caret position will be selected.
		/// </summary>
		Extend,
		/// <summary>
		/// The selection will be cleared, the caret will still be moved normally.
		/// </summary>
		Clear,
		/// <summary>
		///  The selection will be left alone, the caret will still be moved normally.
		/// </summary>
		Leave
	}
	public enum BehaviorIcon
	{
		None,
		Commit,
		Cancel,
		AltClick,
		ClickLeft
	}

}
