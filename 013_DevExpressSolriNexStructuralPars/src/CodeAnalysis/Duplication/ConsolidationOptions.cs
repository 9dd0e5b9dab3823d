namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication {
    /// <summary>
    /// Contains additional options used to modify results.
    /// </summary>
    public class ConsolidationOptions {
        /// <summary>
        /// The limit flags and their maximums are separate settings. A maximum is only a stored
        /// number here, and nothing checks whether its flag is on.
        /// </summary>
        bool _LimitMaximumNumberOfIntroducedParameters;
        bool _LimitMaximumNumberOfIntroducedTypeParameters;
        bool _IntroduceParameterObjectForIntroducedParameters;
        /// <summary>
        /// Both maximums default to zero. The only use shown is the reason text reporting a limit
        /// that was exceeded.
        /// </summary>
        int _MaximumNumberOfIntroducedParameters;
        int _MaximumNumberOfIntroducedTypeParameters;
        MoveIntroducedTypeParametersInto _MoveIntroducedTypeParametersInto;
        DependencyMembersConsolidation _DependencyMembersConsolidation;
        MemberReferencesConsolidation _MemberReferencesConsolidation;
        #region .Ctors

        /// <summary>
        /// Every field keeps its default, so a new instance has no limits, no parameter object, and
        /// the first value of each enum.
        /// </summary>
        public ConsolidationOptions(){ }

        #endregion

        #region Properties  

        /// <summary>
        /// Gets or sets a value indicating whether the total number of introduced parameters
        /// should be limited.
        /// </summary>
        /// <value>
        /// <c>true</c> is the number is limited; otherwise, <c>false</c>. If this property
        /// is <c>true</c>, the value of the <see cref="MaximumNumberOfIntroducedParameters"/>
        /// property should also be specify.
        /// </value>
        public bool LimitMaximumNumberOfIntroducedParameters {
            get {
                return _LimitMaximumNumberOfIntroducedParameters;
            }
            set {
                // Setting the same value again returns early and changes nothing. All setters
                // follow this pattern.
                if(_LimitMaximumNumberOfIntroducedParameters == value)
                    return;

                _LimitMaximumNumberOfIntroducedParameters = value;
            }
        }

        /// <summary>
        /// Gets or sets a value indicating whether the total number of introduced type parameters
        /// should be limited.
        /// </summary>
        /// <value>
        /// <c>true</c> is the number is limited; otherwise, <c>false</c>. If this property
        /// is <c>true</c>, the value of the <see cref="MaximumNumberOfIntroducedTypeParameters"/>
        /// property should also be specify.
        /// </value>
        public bool LimitMaximumNumberOfIntroducedTypeParameters {
            get {
                return _LimitMaximumNumberOfIntroducedTypeParameters;
            }
            set {
                if(_LimitMaximumNumberOfIntroducedTypeParameters == value)
                    return;

                _LimitMaximumNumberOfIntroducedTypeParameters = value;
            }
        }

        /// <summary>
        /// If the number of introduced parameters is greater than one, all of the introduced
        /// parameters are merged into one parameter object.
        /// </summary>
        public bool IntroduceParameterObjectForIntroducedParameters {
            get {
                return _IntroduceParameterObjectForIntroducedParameters;
            }
            set {
                if(_IntroduceParameterObjectForIntroducedParameters == value)
                    return;

                _IntroduceParameterObjectForIntroducedParameters = value;
            }
        }

        /// <summary>
        /// Gets or sets the maximum number of introduced parameters.
        /// </summary>
        /// <value>The maximum number of introduced parameters.</value>        
        public int MaximumNumberOfIntroducedParameters {
            get {
                return _MaximumNumberOfIntroducedParameters;
            }
            set {
                if(_MaximumNumberOfIntroducedParameters == value)
                    return;

                _MaximumNumberOfIntroducedParameters = value;
            }
        }

        /// <summary>
        /// Gets or sets the maximum number of introduced type parameters.
        /// </summary>
        /// <value>The maximum number of introduced type parameters.</value>        
        public int MaximumNumberOfIntroducedTypeParameters {
            get {
                return _MaximumNumberOfIntroducedTypeParameters;
            }
            set {
                if(_MaximumNumberOfIntroducedTypeParameters == value)
                    return;

                _MaximumNumberOfIntroducedTypeParameters = value;
            }
        }

        /// <summary>
        /// Controls how introduced type parameters should be application to members
        /// when at least one of these introduced parameter is used within a member.
        /// </summary>
        public MoveIntroducedTypeParametersInto MoveIntroducedTypeParametersInto {
            get {
                return _MoveIntroducedTypeParametersInto;
            }
            set {
                if(_MoveIntroducedTypeParametersInto == value)
                    return;

                _MoveIntroducedTypeParametersInto = value;
            }
        }

        /// <summary>
        /// Controls how to move methods that used in code blocks to be consolidated.
        /// </summary>
        public DependencyMembersConsolidation DependencyMembersConsolidation {
            get {
                return _DependencyMembersConsolidation;
            }
            set {
                if(_DependencyMembersConsolidation == value)
                    return;

                _DependencyMembersConsolidation = value;
            }
        }

        /// <summary>
        /// Controls how the consolidated code blocks should be separated from the rest 
        /// of code by the given members using. By introducing member reference or 
        /// replacing the code block with the consolidated item.
        /// </summary>
        public MemberReferencesConsolidation MemberReferencesConsolidation {
            get {
                return _MemberReferencesConsolidation;
            }
            set {
                if(_MemberReferencesConsolidation == value)
                    return;

                _MemberReferencesConsolidation = value;
            }
        }

        #endregion
    }
}
