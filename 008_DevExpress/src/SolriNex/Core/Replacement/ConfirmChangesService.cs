/*
 * Exposes the confirm-changes feature as a named service by forwarding each IConfirmChangesEngine
 * call to one static engine. The engine is obtained lazily: reading Engine while it is unset asks
 * the loader to demand the "ConfirmChanges" service, and the getter then returns whatever the
 * setter has stored. When no engine is available, members do nothing or return a neutral value
 * (null, false, ReplacementState.Ignored or ConfirmChangesMode.Default) instead of throwing.
 */
using System;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.SolriNex.PlugInCore;
using DevExpress.SolriNex.Diagnostics.Core;

namespace DevExpress.SolriNex.Core.Replacement
{

    public class ConfirmChangesService : Service, IConfirmChangesEngine
	{
        protected internal override string Name
        {
            get{return "ConfirmChanges";}
        }

		#region IConfirmChangesEngine Members
		public void SetMode(string featureName, ConfirmChangesMode mode)
		{
			if (Engine != null)
				Engine.SetMode(featureName, mode);
		}
		public void SetDefaultMode(ConfirmChangesMode mode)
		{
			if (Engine != null)
				Engine.SetDefaultMode(mode);
		}
		public void MakeReplacements(IFeatureInfo feature, ReplacementsInfo replacements)
		{
			if (Engine != null)
				Engine.MakeReplacements(feature, replacements);
		}
		public void MakeReplacements(IFeatureInfo feature, ReplacementsInfo replacements, string undoDescription)
		{
			if (Engine != null)
				Engine.MakeReplacements(feature, replacements, undoDescription);
		}
		/// <summary>
		/// The shorter overloads fill in LinkType.Identifier and then LinkSelection.Smart before
		/// reaching the full overload.
		/// </summary>
		public IMultiDocumentLinkedIdentifierContainter LinkRanges(IFeatureInfo feature, FileSourceRangeCollection ranges)
		{
			return LinkRanges(feature, ranges, LinkType.Identifier);
		}
		public IMultiDocumentLinkedIdentifierContainter LinkRanges(IFeatureInfo feature, FileSourceRangeCollection ranges, LinkType linkType)
		{
			return LinkRanges(feature, ranges, linkType, LinkSelection.Smart);
		}
		public IMultiDocumentLinkedIdentifierContainter LinkRanges(IFeatureInfo feature, FileSourceRangeCollection ranges, LinkType linkType,
			LinkSelection activeLinkSelection)
		{
			if (Engine != null)
				return Engine.LinkRanges(feature, ranges, linkType, activeLinkSelection);
			return null;
		}
		public void EnableChange(string filePath, SourceRange range)
		{
			if (Engine != null)
				Engine.EnableChange(filePath, range);
		}
		public void DisableChange(string filePath, SourceRange range)
		{
			if (Engine != null)
				Engine.DisableChange(filePath, range);
		}
		public FileChangeCollection GetChanges(string filePath, SourceRange range)
		{
			if (Engine != null)
				return Engine.GetChanges(filePath, range);
			return null;
		}
		public bool HasChanges(string filePath, SourceRange range)
		{
			return Engine != null && Engine.HasChanges(filePath, range);
		}
		public ReplacementState GetState(string filePath, SourceRange range)
		{
			if (Engine != null)
				return Engine.GetState(filePath, range);
			return ReplacementState.Ignored;
		}
		public void ShowPreview(string filePath, SourceRange range)
		{
			if (Engine != null)
				Engine.ShowPreview(filePath, range);
		}
		public void ShowPreview(string filePath, SourceRangeCollection ranges)
		{
			if (Engine != null)
				Engine.ShowPreview(filePath, ranges);
		}
		public void HidePreview()
		{
			if (Engine != null)
				Engine.HidePreview();
		}
        public bool PreviewIsActive
        {
            get { return Engine != null && Engine.PreviewIsActive; }
        }
		public bool UIIsActive
		{
			get { return Engine != null && Engine.UIIsActive; }
		}
		public void CloseUI(bool commitChanges)
		{
			if (Engine != null)
				Engine.CloseUI(commitChanges);
		}
		/// <summary>
		/// Wrappers read this property twice per call, and while the engine is unset each read
		/// repeats the demand, so a failed load is retried and logged again on every read.
		/// </summary>
		internal static IConfirmChangesEngine Engine
		{
            get 
            {
                if (_Engine == null)
                {
                    var demandResult = SolriNex.LoaderEngine.DemandService("ConfirmChanges");
                    // DemandResult is tested as flags, so any result carrying the Fail bit is
                    // logged, even when other bits are set too.
                    if ((demandResult & DevExpress.SolriNex.Common.DemandResult.Fail) == DevExpress.SolriNex.Common.DemandResult.Fail)
                        Log.SendErrorWithStackTrace(String.Format("Attempt to demand {0}Engine has failed.", "ConfirmChanges"));
                }
                return _Engine; 
            }
            // Setting an engine over an existing one throws; assigning null is always allowed and
            // clears it, so another engine can be set afterwards.
            set
            {
                if (_Engine != null && value != null)
                    throw new InvalidOperationException("ReplacementControlService.Engine is already set.");
                _Engine = value;
            }
		}
        public ConfirmChangesMode CurrentMode
        {
            get
            {
                if (Engine != null)
                    return Engine.CurrentMode;
                return ConfirmChangesMode.Default;
            }
        }
        public string CurrentFeature
        {
            get
            {
                if (Engine != null)
                    return Engine.CurrentFeature;
                return null;
            }
        }
		#endregion
		/// <summary>
		/// Static, so every ConfirmChangesService instance shares this one engine.
		/// </summary>
		private static IConfirmChangesEngine _Engine;
	}
}
