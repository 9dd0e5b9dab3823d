/*
 * Holds one occurrence inside a duplicate-code cluster: its source range, file and project paths,
 * the matched elements and a Tag owned by the caller. CachedNearestNode looks up the element at
 * the range lazily. It goes through the first node's files and each file's project source model
 * and keeps the first non-null answer.
 */
using System;
using System.Collections.Generic;

namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication {
    public class DuplicateCodeItem {
        private List<IElement> _Nodes;
        private IElement _FirstNode;
        private SourceRange _Range;
        private string _FilePath;
        private string _ProjectPath;

        private IElement _CachedNearestNode;
        private object _Tag;

        public DuplicateCodeItem() {
            _Nodes = new List<IElement>();
        }
        private IElement GetNearestElement(SourceFile sourceFile, SourceRange range) {
            SourcePoint start = range.Start;
            var nearestElement = GetNearestElement(sourceFile, start);
            if(nearestElement == null) {
                SourcePoint middleCodePoint = new SourcePoint(start.Line + (int)range.LineCount / 2, 1);
                nearestElement = GetNearestElement(sourceFile, middleCodePoint);
            }
            return nearestElement;
        }
        private IElement GetNearestElement(SourceFile fileNode, SourcePoint sourcePoint) {
            // Files that do not belong to a ProjectElement yield null, since only a project
            // carries the source model used for the lookup.
            ProjectElement project = fileNode.Project as ProjectElement;
            if(project == null) return null;
            ProjectSourceModelCache sourceModelCache = project.SourceModel;
            return sourceModelCache.GetElementAtPoint(fileNode, sourcePoint);
        }
        /// <summary>
        /// Returns the first match across FirstNode's files, in their order; returns null when
        /// FirstNode or its Files is null.
        /// </summary>
        private IElement GetNearestElement() {
            if(_FirstNode == null || _FirstNode.Files == null) return null;
            foreach(SourceFile fileNode in _FirstNode.Files) {
                var nearestElement = GetNearestElement(fileNode, _Range);
                if(nearestElement != null) {
                    return nearestElement;
                }
            }
            return null;
        }
        public void AddNodes(IEnumerable<IElement> nodes) {
            _Nodes.AddRange(nodes);
        }
        public IElement FirstNode {
            get { return _FirstNode; }
            set { _FirstNode = value; }
        }
        public IEnumerable<IElement> Nodes {
            get { return _Nodes; }
        }
        public SourceRange Range {
            get { return _Range; }
            set { _Range = value; }
        }
        public string FilePath {
            get { return _FilePath; }
            set { _FilePath = value; }
        }
        public string ProjectPath {
            get { return _ProjectPath; }
            set { _ProjectPath = value; }
        }
        public object Tag {
            get {
                return _Tag;
            }
            set {
                _Tag = value;
            }
        }
        /// <summary>
        /// A null result is not remembered, so the lookup repeats on every read until an element is
        /// found.
        /// </summary>
        public IElement CachedNearestNode {
            get {
                if(_CachedNearestNode == null)
                    _CachedNearestNode = GetNearestElement();
                return _CachedNearestNode;
            }
        }
    }
}
