#region Using directives

using System.Collections.Generic;
using DevExpress.ZenmeRix.Controls.Parser;
using System;

#endregion

namespace DevExpress.SolriNex.StructuralParser
{
  /// <summary>
  /// Type instances that access their members more often need to have higher priority.
  /// This manager optimizes calls to the data source by caching members. 
  /// These members are ordered by priority and are released as soon as more memory is required.
  /// </summary>
  public class TypeMembersManager
  {
    int _TypeWithMembersCount;
    IFileCacheProvider _FileCacheProvider;
    bool _MembersIsAccessed;
    Dictionary<ICachedMemberType, IPriority> _Priorities = new Dictionary<ICachedMemberType, IPriority>();

    /// <summary>
    /// Constructor. Create an instance of TypeMembersManager and link to a IFileCacheProvider 
    /// that loads members from an external source like the file cache.
    /// </summary>
    public TypeMembersManager(IFileCacheProvider cacheFileSignatureProvider)
    {
      _FileCacheProvider = cacheFileSignatureProvider;
    }

    /// <summary>
    /// Release unused members. Try to release only those members that rarely use or doesn't use at all. If not has enough memory in the manager's limit, tries to release useble members as well.
    /// </summary>
    /// <param name="shouldReleaseMembers">The collback when if it returns true, the member should be released as a unused member.</param>
    public void ReleaseUnusedMembers(MembersReleaseCriteria shouldReleaseMembers)
    {
      long utcTicks;
      // Every counter change and dictionary edit happens under this lock; Add, UpdatePriority and
      // RemoveType take the same object, and GetPrioritiesLock hands it out to callers.
      lock (_Priorities)
      {
        // The count is rebuilt during the pass, so if the pass stops early it covers only the
        // types visited so far.
        _TypeWithMembersCount = 0;
        utcTicks = DateTime.UtcNow.Ticks;
        foreach (KeyValuePair<ICachedMemberType, IPriority> pair in _Priorities)
        {
          // UpdatePriority sets this flag before it waits for the lock, so a pending access makes
          // the pass stop and give way to the reader.
          if (_MembersIsAccessed)
          {
            _MembersIsAccessed = false;
            return;
          }

          ICachedMemberType type = pair.Key;
          IPriority priority = pair.Value;

          // CanReleaseMembers is checked before the callback, so the callback never runs for a
          // type that cannot be released.
          if (type.CanReleaseMembers() && shouldReleaseMembers(type, priority, utcTicks))
          {
            if (priority != null)
              priority.ResetToDefault();

            // The flag is checked again just before releasing, so members that a waiting reader is
            // about to use are left in place.
            if(_MembersIsAccessed)
            {
              _MembersIsAccessed = false;
              return;
            }
            
            type.ReleaseMembers();
          }
          else
          {
            // Kept types are counted only when their release needs this lock, which matches the
            // rule used in Add and RemoveType.
            if (!type.MembersAreReleasedWithoutLock)
              _TypeWithMembersCount++;
          }
        }
      }   // End of lock
    }

    /// <summary>
    /// 'lock' locks the object within the block's scope so use Add or Update priority from within scoped lock
    /// </summary>
    /// <param name="type"></param>
    /// <param name="start"></param>
    public void Add(ICachedMemberType type, IPriority start)
    {
      lock (_Priorities)
      {
        if (!type.MembersAreReleasedWithoutLock)
          _TypeWithMembersCount++;

        // The indexer overwrites an existing entry, but the counter has already gone up, so adding
        // the same type twice counts it twice.
        _Priorities[type] = start;
      }   // End of lock on _Priorities
    }

    /// <summary>
    /// Updates the priority of the given type if it is registered.
    /// </summary>
    public void UpdatePriority(ICachedMemberType type)
    {
      // The flag is set outside the lock on purpose; a release pass running under the lock sees it
      // and returns.
      _MembersIsAccessed = true;
      lock (_Priorities)
      {
        if (_Priorities.ContainsKey(type))
          _Priorities[type].UpdatePriority();

        // The flag is cleared while the lock is still held, before the next release pass can
        // start.
        _MembersIsAccessed = false;
      }   // End of lock on _Priorities
    }

    /// <summary>
    /// Returns the collection of priorities which is used as a thread lock for thread safety.
    /// </summary>
    /// <returns></returns>
    public object GetPrioritiesLock()
    {
      return _Priorities;
    }

    /// <summary>
    /// Using the TypeMembersManager instance's FileCacheProvider get the members.
    /// </summary>
    /// <param name="memberType">passes the member type that we want to load from source</param>
    public IElementCollection LoadMembers(ICachedMemberType memberType)
    {
      // With no provider this returns null and leaves the type's members and the counter
      // unchanged.
      if (_FileCacheProvider == null)
        return null;

      IElementCollection members = _FileCacheProvider.LoadMembers(memberType);
      memberType.SetMembers(members);
      // This counts up without taking the lock and whether or not the type is registered.
      _TypeWithMembersCount++;
      return members;
    }

    /// <summary>
    /// lock on priorities while we are trying to remove the record
    /// </summary>
    /// <param name="cachedType"></param>
    public void RemoveType(ICachedMemberType cachedType)
    {
      lock (_Priorities)
      {
        if (_Priorities.ContainsKey(cachedType))
        {
          // This uses the same rule as Add, so a type that releases without the lock was never
          // counted and is not subtracted.
          if (!cachedType.MembersAreReleasedWithoutLock)
            _TypeWithMembersCount--;

          _Priorities.Remove(cachedType);
        }
      }
    }

    public int TypeWithMembersCount
    {
      get { return _TypeWithMembersCount; }
    }

    public int RegisteredTypeCount
    {
      get
      {
        // The dictionary is created with the field and never set to null in this class, so the
        // check only guards against external changes.
        if (_Priorities == null)
          return 0;

        return _Priorities.Count;
      }
    }
  }
}
