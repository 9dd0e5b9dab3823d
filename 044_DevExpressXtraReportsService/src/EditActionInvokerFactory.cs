/*
 * Maps each edit action type to the invoker type that carries it out, then hands out invoker
 * instances on request. The static constructor first calls ReportService.StaticInitialize and then
 * fills the map with every built-in pair, so the map is complete before any caller can reach it.
 * Create takes an action type, checks it, looks up its invoker type, and resolves an instance from
 * the service container that is current at that moment. Callers can add pairs or replace existing
 * ones through RegisterInvoker at any time.
 */
using System;
using System.Collections.Generic;
using DevExpress.XtraReports.ServiceModel.DataContracts;
using DevExpress.Xpf.Printing.Service.Native;
using DevExpress.XtraReports.Service.Native.EditActionInvokers;

namespace DevExpress.XtraReports.Service {
	public static class EditActionInvokerFactory {
		/// <summary>
		/// Keys are concrete action types and values are invoker types. Lookup uses the exact type,
		/// so a subclass of a registered action does not match its parent's entry.
		/// </summary>
		readonly static IDictionary<Type, Type> Registrations = new Dictionary<Type, Type>();
		/// <summary>
		/// This is read again on every Create call, so the container current at call time supplies
		/// the invoker, not one captured when the class was loaded.
		/// </summary>
		static IServiceProvider ServiceProvider { get { return Xpf.Printing.Service.Native.ServiceContainer.DefaultContainer.Current; } }
		static EditActionInvokerFactory() {
			// This runs once, the first time the factory is touched, and before any registration
			// below.
			ReportService.StaticInitialize();
			RegisterInvoker<AlignBottomCommandAction, AlignBottomCommandActionInvoker>();
			RegisterInvoker<AlignHorizontalCenterCommandAction, AlignHorizontalCenterCommandActionInvoker>();
			RegisterInvoker<AlignInHeightCommandAction, AlignInHeightCommandActionInvoker>();
			RegisterInvoker<AlignInSizeCommandAction, AlignInSizeCommandActionInvoker>();
			RegisterInvoker<AlignInWidthCommandAction, AlignInWidthCommandActionInvoker>();
			RegisterInvoker<AlignLeftCommandAction, AlignLeftCommandActionInvoker>();
			RegisterInvoker<AlignRightCommandAction, AlignRightCommandActionInvoker>();
			RegisterInvoker<AlignTopCommandAction, AlignTopCommandActionInvoker>();
			RegisterInvoker<AlignVerticalCenterCommandAction, AlignVerticalCenterCommandActionInvoker>();
			RegisterInvoker<AssignColorPropertyAction, AssignColorPropertyActionInvoker>();
			RegisterInvoker<AssignPropertyAction, AssignPropertyActionInvoker>();
			RegisterInvoker<AssignWatermarkAction, AssignWatermarkActionInvoker>();
			RegisterInvoker<AssignXRBindingAction, AssignXRBindingActionInvoker>();
			RegisterInvoker<BringToFrontCommandAction, BringToFrontCommandActionInvoker>();
			RegisterInvoker<CallMethodAction, CallMethodActionInvoker>();
			RegisterInvoker<ChangeFontAction, ChangeFontActionInvoker>();
			RegisterInvoker<ChangeImageAction, ChangeImageActionInvoker>();
			RegisterInvoker<ChangePageSettingsAction, ChangePageSettingsActionInvoker>();
			RegisterInvoker<ChangeParentAction, ChangeParentActionInvoker>();
			RegisterInvoker<ChangeReportMarginsAction, ChangeReportMarginsActionInvoker>();
			RegisterInvoker<ChangeTextAlignmentAction, ChangeTextAlignmentActionInvoker>();
			RegisterInvoker<ChangeShapeAction, ChangeShapeActionInvoker>();
			RegisterInvoker<ChangeLineAction, ChangeLineActionInvoker>();
			RegisterInvoker<DecreaseHorizontalSpacingCommandAction, DecreaseHorizontalSpacingCommandActionInvoker>();
			RegisterInvoker<DecreaseVerticalSpacingCommandAction, DecreaseVerticalSpacingCommandActionInvoker>();
			RegisterInvoker<DeleteControlAction, DeleteControlActionInvoker>();
			RegisterInvoker<DropFieldAction, DropFieldActionInvoker>();
			// This action type is written out in full because it comes from the Printing
			// data-contract namespace rather than the imported XtraReports one.
			RegisterInvoker<DevExpress.Printing.ServiceModel.DataContracts.DropControlAction, DropControlActionInvoker>();
			RegisterInvoker<EqualSpacingHorizontallyCommandAction, EqualSpacingHorizontallyCommandActionInvoker>();
			RegisterInvoker<EqualSpacingVerticallyCommandAction, EqualSpacingVerticallyCommandActionInvoker>();
			RegisterInvoker<IncreaseHorizontalSpacingCommandAction, IncreaseHorizontalSpacingCommandActionInvoker>();
			RegisterInvoker<IncreaseVerticalSpacingCommandAction, IncreaseVerticalSpacingCommandActionInvoker>();
			RegisterInvoker<LayoutCenterHorizontallyCommandAction, LayoutCenterHorizontallyCommandActionInvoker>();
			RegisterInvoker<LayoutCenterVerticallyCommandAction, LayoutCenterVerticallyCommandActionInvoker>();
			RegisterInvoker<MoveControlAction, MoveControlActionInvoker>();
			RegisterInvoker<RemoveHorizontalSpacingCommandAction, RemoveHorizontalSpacingCommandActionInvoker>();
			RegisterInvoker<RemoveVerticalSpacingCommandAction, RemoveVerticalSpacingCommandActionInvoker>();
			RegisterInvoker<ResizeControlAction, ResizeControlActionInvoker>();
			RegisterInvoker<SendToBackCommandAction, SendToBackCommandActionInvoker>();
			RegisterInvoker<ChangeBordersAction, ChangeBordersActionInvoker>();
			RegisterInvoker<ChangeBordersWidthAction, ChangeBordersWidthActionInvoker>();
			RegisterInvoker<ChangeBordersDashStyleAction, ChangeBordersDashStyleActionInvoker>();
			RegisterInvoker<ChangeDataSourceAction, ChangeDataSourceInvoker>();
		}
		/// <summary>
		/// The generic constraints keep the map limited to EditActionBase and EditActionBaseInvoker
		/// types. Registering the same action type twice keeps only the last invoker type, because
		/// the indexer overwrites the entry.
		/// </summary>
		public static void RegisterInvoker<TActionType, TInvokerType>() where TActionType : EditActionBase where TInvokerType : EditActionBaseInvoker {
			Registrations[typeof(TActionType)] = typeof(TInvokerType);
		}
		/// <summary>
		/// This uses the compile-time type argument. For an action held in a base-typed variable,
		/// pass its runtime type to Create(Type) instead.
		/// </summary>
		public static EditActionBaseInvoker Create<TActionType>() where TActionType : EditActionBase {
			return Create(typeof(TActionType));
		}
		public static EditActionBaseInvoker Create(Type actionType) {
			// Static classes are also abstract at the type level, so this one check rejects both
			// kinds named in the message.
			if(actionType.IsAbstract) {
				throw new ArgumentException("The action type should not be abstract or static.");
			}
			if(!Registrations.ContainsKey(actionType)) {
				throw new ArgumentException("Unregistered action type. Use the 'RegisterInvoker<TActionType, TInvokerType>' method to register actions");
			}
			// The registered invoker type is the key passed to the container. Whatever the
			// container returns for it is cast to the base invoker type.
			return (EditActionBaseInvoker)ServiceProvider.GetService(Registrations[actionType]);
		}
	}
}
