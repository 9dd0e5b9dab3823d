/*
 * Progress reporting for a long task: start with a count, update, show messages, cancel and stop.
 */
namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis {

	public interface ITaskProgress {
		void Start(int count);
		bool IsCancelled { get; }

		void UpdateProgress();

		void ShowMessage(string msg);

		void Cancel();

		void ProgressMessage(string msg);
		void Stop();
	}
}
