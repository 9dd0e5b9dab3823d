/*
 * Saves and restores a per-file map of code issues in one binary cache file under a storage
 * folder. The file starts with a version header written and checked by CacheUtils, then the entry
 * count. Each entry then holds its issue count, its path relative to the solution root, a
 * FileSignature of the source file, and the issues themselves. On load, an entry whose source file
 * no longer matches its stored signature is read past and dropped, and the kept issues are handed
 * to each provider by name. Exceptions in either pass are logged, and the stream is closed in a
 * finally block.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Runtime.Serialization.Formatters.Binary;

using DevExpress.SolriNex.StructuralParser;
using DevExpress.SolriNex.Diagnostics;
using DevExpress.SolriNex.Diagnostics.General;

namespace DevExpress.SolriNex.Core {
  public class CodeIssuesCacheManager {
    private const string STR_IssuesCacheFileName = "issues.dxcache";

    /// <summary>
    /// Returns null for an empty name, or for a missing file when opening. With createNew, any
    /// existing file is deleted first and FileMode.Create is used; otherwise FileMode.Open opens
    /// the existing file.
    /// </summary>
    private Stream GetStream(string solutionRoot, string fileName, bool createNew) {
      if (String.IsNullOrEmpty(fileName))
        return null;
      FileMode mode = FileMode.Open;
      if (createNew) {
        mode = FileMode.Create;
        if (File.Exists(fileName))
          File.Delete(fileName);
      }
      else {
        if (!File.Exists(fileName))
          return null;
      }
      return new FileStream(fileName, mode);
    }

    /// <summary>
    /// Accepts null, so finally blocks can call it when no stream was obtained.
    /// </summary>
    private void CloseStream(Stream stream) {
      if (stream == null)
        return;
      stream.Close();
    }

    /// <summary>
    /// Writes the entry header in the order ReadCodeIssueFileSignature reads it: issue count, path,
    /// then the signature through a BinaryWriter on the same stream. The path is made relative by
    /// dropping the root plus one separator character. For example, root C:\Sln and file
    /// C:\Sln\A\b.cs store A\b.cs, while paths outside the root are stored in full.
    /// </summary>
    private void SerializeSignature(CodeIssueFileSignature codeIssueFileSignature, string solutionRoot, Stream issuesStream, BinaryFormatter formatter) {
      formatter.Serialize(issuesStream, codeIssueFileSignature.IssueCount);
      string fullFileName = codeIssueFileSignature.FileName;
      string fileName = fullFileName;
      if (fullFileName.StartsWith(solutionRoot))
        fileName = fullFileName.Remove(0, solutionRoot.Length + 1);
      formatter.Serialize(issuesStream, fileName);
      FileSignature fileSignature = new FileSignature(fullFileName);
      // The writer is not disposed; disposing a BinaryWriter closes its underlying stream, which
      // later entries still write to.
      BinaryWriter writer = new BinaryWriter(issuesStream);
      fileSignature.Write(writer);
    }

    private void SerializeIssues(string fileName, string solutionRoot, List<CodeIssue> issues, Stream issuesStream, BinaryFormatter formatter) {
      int itemCount = issues.Count;
      // The count comes from the list itself, so exactly that many issues follow the header.
      CodeIssueFileSignature codeIssueFileSignature = new CodeIssueFileSignature(fileName, itemCount);
      SerializeSignature(codeIssueFileSignature, solutionRoot, issuesStream, formatter);

      for (int itemIndex = 0; itemIndex < itemCount; itemIndex++)
        formatter.Serialize(issuesStream, issues[itemIndex]);
    }

    /// <summary>
    /// Rebuilds the full path with Path.Combine, which returns the stored path unchanged when it is
    /// already rooted. It then compares a fresh signature of that file on disk with the stored one.
    /// A mismatch marks the result invalid but keeps the issue count, which the caller needs in
    /// order to skip the entry's issues.
    /// </summary>
    private CodeIssueFileSignature ReadCodeIssueFileSignature(string solutionRoot, Stream issuesStream, BinaryFormatter formatter) {
      int issueCount = (int)formatter.Deserialize(issuesStream);
      string fileName = (string)formatter.Deserialize(issuesStream);
      string fullFileName = Path.Combine(solutionRoot, fileName);
      BinaryReader reader = new BinaryReader(issuesStream);
      FileSignature storedFileSignature = FileSignature.Read(reader);
      FileSignature currentFileSignature = new FileSignature(fullFileName);
      if (!currentFileSignature.Match(storedFileSignature))
        return new CodeIssueFileSignature(fullFileName, issueCount) { IsValid = false };
      return new CodeIssueFileSignature(fullFileName, issueCount);
    }

    private bool DeserializeIssues(string solutionRoot, out string fileName, out List<CodeIssue> issues, Stream issuesStream, BinaryFormatter formatter) {
      CodeIssueFileSignature codeIssueFileSignature = ReadCodeIssueFileSignature(solutionRoot, issuesStream, formatter);
      fileName = codeIssueFileSignature.FileName;
      issues = new List<CodeIssue>();
      // Discarded issues must still be read. Otherwise the stream would stop inside this entry,
      // and the next entry's header would be read from issue data.
      if (!codeIssueFileSignature.IsValid) {
        for (int item = 0; item < codeIssueFileSignature.IssueCount; item++)
          formatter.Deserialize(issuesStream);
        return false;
      }
      for (int item = 0; item < codeIssueFileSignature.IssueCount; item++) {
        // For an object that is not a CodeIssue, the `as` cast adds null instead of throwing.
        CodeIssue issue = formatter.Deserialize(issuesStream) as CodeIssue;
        issues.Add(issue);
      }
      return true;
    }

    /// <summary>
    /// Makes sure the folder passed in, which SerializeCache supplies as storagePath, exists before
    /// the cache file is created in it.
    /// </summary>
    private void CreateZenmeRixFolder(string solutionRoot) {
      if (!Directory.Exists(solutionRoot))
        Directory.CreateDirectory(solutionRoot);
    }

    /// <summary>
    /// Skips all notification when there are no providers or no issues. Each provider gets the
    /// matching issues from every file, so it sees its issues across the whole cache.
    /// </summary>
    private void SyncIssuesData(Dictionary<string, List<CodeIssue>> issues, IEnumerable<CodeIssueProvider> providers) {
      if (providers == null || issues == null || issues.Count == 0)
        return;
      IEnumerable<CodeIssue> providerIssues;
      foreach (CodeIssueProvider provider in providers) {
				providerIssues = GetIssuesByName(issues, provider.ProviderName);
				if (providerIssues != null) 
					provider.OnAfterIssueCacheDeserialized(providerIssues);
      }
    }

		/// <summary>
		/// Lazy iterator: nothing is scanned until the provider enumerates it, and each enumeration
		/// rescans all lists. Matching on issue.Provider.Name ignores case. An empty name, null
		/// lists and issues with no provider yield nothing.
		/// </summary>
		private IEnumerable<CodeIssue> GetIssuesByName(Dictionary<string, List<CodeIssue>> issues, string name) {
			if (!string.IsNullOrEmpty(name))
				foreach (List<CodeIssue> issueList in issues.Values)
					if (issueList != null)
						foreach (CodeIssue issue in issueList)
							if (issue.Provider != null && string.Compare(issue.Provider.Name, name, true) == 0)
								yield return issue;
		}

    /// <summary>
    /// Does nothing unless both paths are given. The cache file is recreated from scratch on every
    /// call, so only entries in issuesCache survive. If writing fails midway, the exception is
    /// logged and the partly written file stays on disk.
    /// </summary>
    public void SerializeCache(Dictionary<string, List<CodeIssue>> issuesCache, string solutionRoot, string storagePath) {
      if (String.IsNullOrEmpty(solutionRoot) || String.IsNullOrEmpty(storagePath))
        return;
      CreateZenmeRixFolder(storagePath);
      Stream issuesCacheStream = GetStream(storagePath, Path.Combine(storagePath, STR_IssuesCacheFileName), true);
      try {
        try {
          CacheUtils.WriteCacheVersion(issuesCacheStream);
          BinaryFormatter formatter = new BinaryFormatter();
          // The entry count goes first so that DeserializeCache knows how many entry blocks to
          // read.
          formatter.Serialize(issuesCacheStream, issuesCache.Count);
          string fileName;
          List<CodeIssue> codeIssues;
          foreach (KeyValuePair<string, List<CodeIssue>> keyValuePair in issuesCache) {
            fileName = keyValuePair.Key;
            codeIssues = keyValuePair.Value;
            SerializeIssues(fileName, solutionRoot, codeIssues, issuesCacheStream, formatter);
          }
        }
        catch (Exception e) {
          Log.SendException("Exception while trying to serialize cache", e);
        }
      }
      finally {
        CloseStream(issuesCacheStream);
      }
    }

    /// <summary>
    /// Uses the global CodeIssueProviderList.Providers as the set to notify after loading.
    /// </summary>
    public Dictionary<string, List<CodeIssue>> DeserializeCache(string solutionRoot, string storagePath) {
      return DeserializeCache(solutionRoot, storagePath, CodeIssueProviderList.Providers);
    }

    /// <summary>
    /// Returns an empty map for a missing path argument or a missing cache file.
    /// </summary>
    public Dictionary<string, List<CodeIssue>> DeserializeCache(string solutionRoot, string storagePath, IEnumerable<CodeIssueProvider> providers) {
      Dictionary<string, List<CodeIssue>> result = new Dictionary<string, List<CodeIssue>>();
      if (String.IsNullOrEmpty(storagePath) || String.IsNullOrEmpty(solutionRoot))
        return result;
      string fileName = Path.Combine(storagePath, STR_IssuesCacheFileName);
      if (!File.Exists(fileName))
        return result;
      Stream issuesCacheStream = GetStream(storagePath, fileName, false);
      if (issuesCacheStream == null) {
        Log.SendErrorWithStackTrace("Can't get code issues cache stream.");
        return result;
      }
      try {
        try {
          // A version mismatch returns the empty map before any data is read, so a cache in
          // another format is ignored rather than misread.
          if (!CacheUtils.CheckVersion(issuesCacheStream))
            return result;
          BinaryFormatter formatter = new BinaryFormatter();
          int issueCacheCount = (int)formatter.Deserialize(issuesCacheStream);
          for (int i = 0; i < issueCacheCount; i++) {
            string issueFileName = String.Empty;
            List<CodeIssue> issues = null;
            // Only entries whose source file still matches its signature are kept. Dictionary.Add
            // throws on a repeated file name; the catch below then ends the loop, and the provider
            // sync is skipped.
            if (DeserializeIssues(solutionRoot, out issueFileName, out issues, issuesCacheStream, formatter))
              result.Add(issueFileName, issues);
          }
          // Providers are notified only after every entry has been read, so each one gets issues
          // from all files.
          SyncIssuesData(result, providers);
        }
        catch (Exception e) {
          Log.SendException("Exception while trying to deserialize cache", e);
        }
      }
      finally {
        CloseStream(issuesCacheStream);
      }
      // After a caught exception, the entries read so far are still returned.
      return result;
    }
  }
}
