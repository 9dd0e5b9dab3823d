// The core's enumerations that no file of the part declares.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;


namespace DevExpress.SolriNex.Core {
	/// <summary>
	/// InitializeCause and FinalizeCause each have a single member, so every value a caller can
	/// name is that member.
	/// </summary>
	public enum InitializeCause { Connect }
	public enum FinalizeCause { ZenmeRixUnloaded }
	public enum UserLevel { NewUser, Advanced, Expert }
	public enum LevelType { File, Type, NestedType, Member, InsideMember }
	/// <summary>
	/// NotApplicable is the first member and so equals 0, which is the value of a field of this
	/// type that was never set.
	/// </summary>
	public enum VisibilityType { NotApplicable, Private, Protected, Internal, ProtectedInternal, Public }
	public enum LinkType { Identifier, Text }
	public enum ReferenceType { Assembly, Project, Com }
	public enum SmartTagItemType { Default }
	public enum MetricType { Default }
	public enum TemplateMatchType { Unknown, Static, Dynamic }
	public enum ExpansionTriggerOption { Primary, Secondary, Both }
	public enum SmartTextBufferOperation { None }
	public enum OfficeControlType { Button, Popup, ComboBox }
	public enum ToolbalTarget { All, Editor }
	public enum ExclusiveAvailabilityBehavior { ApplyProvider }
}

namespace DevExpress.SolriNex.Core.Testing {
	/// <summary>
	/// Unknown here, like Default in TargetPlatform, is member 0 and is what an unset field reads
	/// as.
	/// </summary>
	public enum TargetFramework { Unknown, Net2, Net35, Net4, Net45, Silverlight }
	public enum TargetPlatform { Default, x86, x64 }
}

namespace DevExpress.SolriNex.Core.CodeCleanup.OrganizeMembers {
	/// <summary>
	/// CriteriaType has one member, so every named value of it is Binary.
	/// </summary>
	public enum CriteriaType { Binary }
	public enum CriteriaScope { File, Type, Member }
}
